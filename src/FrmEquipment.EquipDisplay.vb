' Loads instrument interface settings from the equipment table into FrmEquipment's controls and
' fills the lookup combos those controls use. EquipRead lists every equipment row in the sprEquip
' grid. EquipDisp reads one row by number and maps its stored codes onto text boxes, check boxes,
' option buttons and combos. MidCodeComboSet, ParityLoad and PortLoad fill combos with items in a
' "code name" layout, and EquipDisp writes back text in that same layout so it lines up with those
' entries. Every query goes through My_SELECT with the shared myCon connection and WSREC.DBDir.
Imports cspModCommon.modCommon

Partial Public Class FrmEquipment
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Looks up one equipment row by number and copies its columns onto the edit controls. When no
    ''' row matches, nothing is changed, so the controls keep what they showed before.
    ''' </summary>
    Private Sub EquipDisp(equipNO As Integer)
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        Dim e_No As Integer
        Dim e_Name As String
        Dim e_Port As String
        Dim e_Computer As String = ""
        Dim e_etc7 As String = ""
        Dim e_etc8 As String = ""
        Dim e_Speed As Long
        Dim e_Parity As String
        Dim e_DataBit As Integer
        Dim e_StopBit As Integer
        Dim e_EndCode As String
        Dim e_TextSize As Integer
        Dim e_RtsEnable As String
        Dim e_ReturnMode As String
        Dim e_ChamGho As String
        Dim e_CrLf As String
        Dim e_HostSend As String
        Dim e_OneBYOne As String
        Dim e_Column As String
        Dim e_SendChar As String
        Dim e_SpChar As String
        Dim e_OrderSend As String
        Dim e_BarCode As String
        Dim e_Format As String
        Dim e_BarJust As String
        Dim e_BarLen As Integer
        Dim e_CheckSum As String
        Dim e_IntfFormula As String
        Dim e_etc1 As String
        Dim e_etc2 As String
        Dim e_Used As String
        Dim e_etc3 As String
        Dim e_etc4 As String
        Dim e_etc5 As String
        Dim e_UpDir As String
        Dim e_DownDir As String
        Dim e_etc6 As String
        Dim e_etc9 As String

        SQL = " SELECT * FROM equipment "
        ' equipNO is an Integer, so only digits are concatenated into the WHERE clause.
        SQL = SQL & " WHERE eq_no = " & equipNO & " "
        dt = My_SELECT((myCon), SQL, WSREC.DBDir)

        ' Returns before any control is touched when the number has no row.
        If dt.Rows.Count = 0 Then
            dt = Nothing : Exit Sub
        Else
        End If

        Dim row As DataRow = dt.Rows(0)

        ' Text columns get & "" so a DBNull becomes an empty string before Trim. Numeric columns
        ' such as this one are converted directly, without that step.
        e_No = row("eq_no")
        e_Name = Trim(row("eq_name") & "")
        e_Port = Trim(row("eq_port") & "")
        e_Computer = Trim(row("eq_computer") & "")
        e_etc7 = Trim(row("eq_etc7") & "")
        e_etc8 = Trim(row("eq_etc8") & "")
        e_Speed = row("eq_speed")
        e_Parity = Trim(row("eq_parity") & "")
        e_DataBit = row("eq_databit")
        e_StopBit = row("eq_stopbit")
        ' RTrim rather than Trim keeps leading spaces in the end code, which the other text fields
        ' lose.
        e_EndCode = RTrim(row("eq_endcode") & "")
        e_TextSize = row("eq_testsize")
        e_RtsEnable = Trim(row("eq_rtsenable") & "")
        e_ReturnMode = Trim(row("eq_returnmode") & "")
        e_ChamGho = Trim(row("eq_chamgo") & "")
        e_CrLf = Trim(row("eq_crlf") & "")
        e_HostSend = Trim(row("eq_hostsend") & "")
        e_OneBYOne = Trim(row("eq_onebyone") & "")
        e_Column = Trim(row("eq_column") & "")
        e_SendChar = Trim(row("eq_sendchar") & "")
        e_SpChar = Trim(row("eq_spchar") & "")
        e_OrderSend = Trim(row("eq_ordersend") & "")
        e_BarCode = Trim(row("eq_barcode") & "")
        e_Format = Trim(row("eq_format") & "")
        e_BarJust = Trim(row("eq_barjust") & "")
        e_BarLen = row("eq_barlen")
        e_CheckSum = Trim(row("eq_checksum") & "")
        e_IntfFormula = Trim(row("eq_intffomula") & "")
        e_etc1 = Trim(row("eq_etc1") & "")
        e_etc2 = Trim(row("eq_etc2") & "")
        e_Used = Trim(row("eq_used") & "")
        e_etc3 = Trim(row("eq_etc3") & "")
        e_etc4 = Trim(row("eq_etc4") & "")
        e_etc5 = Trim(row("eq_etc5") & "")

        ' Val turns the type code into a number. Anything outside 1 to 3 is forced to "0",
        ' including blank or non-numeric text, for which Val gives 0. Example: "7" gives 7, which
        ' is above 3, so it becomes "0" and the first option button is checked.
        If Val(e_etc5) < 1 Or Val(e_etc5) > 3 Then
            e_etc5 = "0"
        Else
        End If

        e_UpDir = Trim(row("eq_updir") & "")
        e_DownDir = Trim(row("eq_downdir") & "")

        e_etc6 = Trim(row("eq_etc6") & "")
        e_etc9 = Trim(row("eq_etc9") & "")

        dt = Nothing

        txtEquipNO.Text = e_No
        txtEquipName.Text = e_Name
        txtConCom.Text = e_Computer
        txtConCom2.Text = e_etc7
        txtConCom3.Text = e_etc8

        If e_etc5 = "0" Then optEquipType.Checked = True
        If e_etc5 = "1" Then optEquipType1.Checked = True
        If e_etc5 = "2" Then optEquipType2.Checked = True
        If e_etc5 = "3" Then optEquipType3.Checked = True

        ' Type "1" shows the stored port text unchanged. Otherwise a numeric port above "00"
        ' (compared as strings) is expanded to the PortLoad item form, so "05" becomes "05 COM5".
        ' A blank or "00" port leaves cmbPort as it was. Speed and parity are set in all three
        ' branches.
        If Trim(e_etc5) = "1" Then
            cmbPort.Text = e_Port
            cmbSpeed.Text = e_Speed
            cmbParity.Text = e_Parity
        ElseIf Not (Trim(e_Port) = "") And
                   Trim(e_Port) > "00" And IsNumeric(e_Port) Then
            cmbPort.Text = e_Port & " COM" & CInt(e_Port)

            cmbSpeed.Text = e_Speed
            cmbParity.Text = e_Parity
        Else
            cmbSpeed.Text = e_Speed
            cmbParity.Text = e_Parity
        End If

        cmbDataBit.Text = e_DataBit
        cmbStopBit.Text = e_StopBit

        txtEndCode.Text = e_EndCode
        txtTextSize.Text = e_TextSize
        txtChamgo.Text = e_ChamGho

        txtEquipNO.Focus()

        If Trim(e_RtsEnable) = "1" Then
            chkRTSEnable.Checked = True
        Else
            chkRTSEnable.Checked = False
        End If

        ' There is no Else, so a return mode other than 1 to 3 leaves cmbReturnMode with its
        ' previous text.
        Select Case Trim(e_ReturnMode)
            Case "1"
                cmbReturnMode.Text = "1 검사명칭"
            Case "2"
                cmbReturnMode.Text = "2 링크번호"
            Case "3"
                cmbReturnMode.Text = "3 Link Sequence"
        End Select

        txtCrLf.Text = Trim(e_CrLf)

        ' Any code other than 1 to 3, blank included, shows the "0" entry.
        Select Case Trim(e_HostSend)
            Case "1"
                cmbHostSend.Text = "1 Response/Requst"
            Case "2"
                cmbHostSend.Text = "2 Request/Response"
            Case "3"
                cmbHostSend.Text = "3 Res/Req(양방향)"
            Case Else
                cmbHostSend.Text = "0 사용안함"
        End Select

        ' The code selects a list position directly, so cmbAutoSend must already hold at least
        ' three items.
        Select Case Trim(e_OneBYOne)
            Case "1"
                cmbAutoSend.SelectedIndex = 1
            Case "2"
                cmbAutoSend.SelectedIndex = 2
            Case Else
                cmbAutoSend.SelectedIndex = 0
        End Select

        txtColumn.Text = Trim(e_Column)
        txtSendChar.Text = Trim(e_SendChar)
        txtSpChar.Text = Trim(e_SpChar)

        If Trim(e_OrderSend) = "1" Then
            chkOrderSend.Checked = True
        Else
            chkOrderSend.Checked = False
        End If

        If Trim(e_BarCode) = "1" Then
            chkBarcode.Checked = True
        Else
            chkBarcode.Checked = False
        End If

        If Trim(e_Format) = "1" Then
            chkFormat.Checked = True
        Else
            chkFormat.Checked = False
        End If

        ' Only "R", in either case, selects Right. Every other value, blank included, shows Left.
        If UCase(Trim(e_BarJust)) = "R" Then cmbBarJust.Text = "R Right" Else cmbBarJust.Text = "L Left"

        txtBarLen.Text = e_BarLen

        If Trim(e_CheckSum) = "1" Then
            chkCheckSum.Checked = True
        Else
            chkCheckSum.Checked = False
        End If

        txtIntfFormula.Text = Trim(e_IntfFormula)
        ' LSet pads or cuts the code to three characters, then LabBaseNameSeek with index "A"
        ' appends its name. This gives the same text MidCodeComboSet puts in the list; for
        ' example, "12" becomes "12 " followed by a space and the name.
        cmbMidCode.Text = LSet(e_etc1, 3) & " " & LabBaseNameSeek("A", Trim(e_etc1))

        ' Codes other than 1 or 2 clear the combo text.
        Select Case Trim(e_etc2)
            Case "1"
                cmbOrders.Text = "1 검사별전송"
            Case "2"
                cmbOrders.Text = "2 검사별레코드"
            Case Else
                cmbOrders.Text = ""
        End Select

        If Trim(e_Used) = "1" Then
            chkUsed.Checked = True
        Else
            chkUsed.Checked = False
        End If

        If Trim(e_etc3) = "1" Then
            chkNumeric.Checked = True
        Else
            chkNumeric.Checked = False
        End If

        txtReChar.Text = e_etc4
        txtUpDir.Text = e_UpDir
        txtDownDir.Text = e_DownDir

        If Trim(e_etc6) = "1" Then
            chkLog.Checked = True
        Else
            chkLog.Checked = False
        End If

        txtStartCode.Text = e_etc9

    End Sub

    ''' <summary>
    ''' Rebuilds the sprEquip grid from every equipment row ordered by eq_no, one grid row per
    ''' record. Stored codes are shown raw (for example "1" for RTS), not as the combo texts
    ''' EquipDisp uses.
    ''' </summary>
    Private Sub EquipRead()
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        Dim e_No As Integer
        Dim e_Name As String
        Dim e_Port As String
        Dim e_Computer As String
        Dim e_Speed As Long
        Dim e_Parity As String
        Dim e_DataBit As Integer
        Dim e_StopBit As Integer
        Dim e_EndCode As String
        Dim e_TextSize As Integer
        Dim e_RtsEnable As String
        Dim e_ChamGho As String
        Dim e_ReturnMode As String
        Dim e_CrLf As String
        Dim i As Integer

        With sprEquip
            ' Clearing first means an empty table leaves the grid empty rather than showing old
            ' rows.
            .ActiveSheet.RowCount = 0

            SQL = " SELECT * FROM equipment "
            SQL = SQL & " ORDER BY eq_no ASC "
            dt = My_SELECT((myCon), SQL, WSREC.DBDir)

            If dt.Rows.Count = 0 Then
                dt = Nothing : Exit Sub
            Else
            End If

            With .ActiveSheet
                ' The sheet is sized once to the record count before any cell is written.
                .RowCount = dt.Rows.Count

                For Each row As DataRow In dt.Rows
                    e_No = row("eq_no")
                    e_Name = Trim(row("eq_name") & "")
                    e_Computer = Trim(row("eq_computer") & "")
                    e_Port = Trim(row("eq_port") & "")
                    e_Speed = row("eq_speed")
                    e_Parity = Trim(row("eq_parity") & "")
                    e_DataBit = row("eq_databit")
                    e_StopBit = row("eq_stopbit")
                    e_EndCode = Trim(row("eq_endcode") & "")
                    e_TextSize = row("eq_testsize")
                    e_RtsEnable = Trim(row("eq_rtsenable") & "")
                    e_ChamGho = Trim(row("eq_chamgo") & "")
                    e_ReturnMode = Trim(row("eq_returnmode") & "")
                    e_CrLf = Trim(row("eq_crlf") & "")


                    ' i starts at Integer's default of 0 and advances once per record, so the nth
                    ' record lands in grid row n-1. Columns 0 to 13 follow this fixed order.
                    .Cells(i, 0).Value = e_No
                    .Cells(i, 1).Value = e_Name
                    .Cells(i, 2).Value = e_Computer
                    .Cells(i, 3).Value = e_Port
                    .Cells(i, 4).Value = e_Speed
                    .Cells(i, 5).Value = e_Parity
                    .Cells(i, 6).Value = e_DataBit
                    .Cells(i, 7).Value = e_StopBit
                    .Cells(i, 8).Value = e_EndCode
                    .Cells(i, 9).Value = e_TextSize
                    .Cells(i, 10).Value = e_RtsEnable
                    .Cells(i, 11).Value = e_ReturnMode
                    .Cells(i, 12).Value = e_CrLf
                    .Cells(i, 13).Value = e_ChamGho

                    i = i + 1
                Next
            End With
        End With

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Fills cmbMidCode with every labbase entry of index 'A', sorted by code.
    ''' </summary>
    Private Sub MidCodeComboSet()
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        Dim n_Code As String
        Dim n_Myung As String

        ' The combo is cleared before the query, so a failure or an empty result leaves it empty.
        cmbMidCode.Items.Clear()

        Try
            SQL = " SELECT * FROM labbase "
            SQL = SQL & " WHERE lb_index = 'A' "
            SQL = SQL & " ORDER BY lb_code ASC "
            dt = My_SELECT((myCon), SQL, WSREC.DBDir)
        Catch ex As Exception
            ' A failing query is logged with its SQL text and the method returns before the loop.
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        If dt.Rows.Count = 0 Then
            dt = Nothing : Exit Sub
        End If

        For Each row As DataRow In dt.Rows
            ' Lets the form process pending window messages between rows while the list is filled.
            System.Windows.Forms.Application.DoEvents()

            n_Code = Trim(row("lb_code") & "")
            n_Myung = Trim(row("lb_myung") & "")

            ' Items take the form of a three-character padded code, a space and the name, the
            ' layout EquipDisp rebuilds for cmbMidCode.
            cmbMidCode.Items.Add(LSet(n_Code, 3) & " " & n_Myung)
        Next

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Each item begins with a one-letter parity code followed by a label, and the default is the N
    ''' entry. EquipDisp later assigns the stored parity code straight to cmbParity.Text.
    ''' </summary>
    Private Sub ParityLoad()
        With cmbParity
            .Items.Clear()

            .Items.Add("E 짝수")
            .Items.Add("M 표시")
            .Items.Add("N (기본값)없음")
            .Items.Add("O 홀수")
            .Items.Add("S 공간")

            .Text = "N (기본값)없음"
        End With
    End Sub

    ''' <summary>
    ''' Adds 16 port entries, pairing the number formatted with "00" with "COM" and the number, for
    ''' example "01 COM1". EquipDisp builds this same text for numeric port codes.
    ''' </summary>
    Private Sub PortLoad()
        Dim i As Integer

        With cmbPort
            .Items.Clear()

            For i = 1 To 16
                .Items.Add(vbFormat(CStr(i), "00") & " " & "COM" & i)
            Next
        End With
    End Sub

End Class
