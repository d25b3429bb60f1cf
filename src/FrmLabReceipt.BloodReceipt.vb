' Runs the blood-sample receipt steps of the lab receipt form. A scanned chart and date are looked
' up in gd03 so the matching grid row can be selected. Each distinct barcode whose la_etc4 is not
' '1' is handed to blWaitAdd, and the order's gd_jupchk is then set again from what remains. A
' result slip is filled into modEMRLab.pRec and sent to a PrintDocument. The methods share myCon,
' the WSREC settings and gKey, and quoted text values go through SqlText before being placed in
' the query strings.
Imports FarPoint.Win.Spread
Imports System.Data.OleDb 'OleDb Library
Imports FarPoint.Win
Imports cspModCommon


Partial Public Class FrmLabReceipt
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' literal, so a'b becomes a''b;
    ''' appending "" first turns Nothing into an empty string.
    ''' </summary>
    Private Shared Function SqlText(ByVal Value As String) As String
        Return Replace(Value & "", "'", "''")
    End Function

    ''' <summary>
    ''' Selects the grid row for a scanned chart and order date, then runs the same handler a user
    ''' cell click would. Suname is used only in the not-found message.
    ''' </summary>
    Private Sub BarCodeInput(ByVal Chart As String, ByVal Ymd As String, Optional Suname As String = "")
        Dim i As Integer
        Dim Dt1 As DataTable = Nothing
        Dim Sql As String = ""
        Dim bGb As String
        Dim bJ As String
        Dim bJc As String

        Try
            ' Rows with gd_dc of '1' are left out, and only the first returned row is read below.
            Sql = " SELECT * FROM gd03 "
            Sql = Sql & " WHERE gd_chart = '" & SqlText(Chart) & "' "
            Sql = Sql & " AND gd_ymd = '" & SqlText(Ymd) & "' "
            Sql = Sql & " AND gd_dc <> '1' "
            Dt1 = modCommon.My_SELECT(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            ' A failed query is logged and the method stops before Dt1 is touched.
            modCommon.ErrLog2(Sql, True)
            Return
        End Try
        If Dt1.Rows.Count = 0 Then
            Dt1 = Nothing
            modCommon.Msg(Suname & "(" & Chart & ") 님의 " & modEMRLab.vbFormat(Ymd, "0000년 00월 00일") & " 검사오더가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        ' gd_weibgu is compared with the option buttons, and gd_jupchk decides which status the
        ' grid search looks at.
        bGb = Trim(Dt1.Rows(0).Item("gd_weibgu") & "")
        bJc = Trim(Dt1.Rows(0).Item("gd_jupchk") & "")
        Dt1 = Nothing

        ' Maps the option buttons to the same codes as gd_weibgu: optWe gives "2", optAll gives
        ' "3", and anything else gives "1".
        bJ = "1"
        If optWe.Checked Then
            bJ = "2"
        ElseIf optAll.Checked Then
            bJ = "3"
        End If

        ' When the order's code differs from the selected option, the matching option is checked
        ' instead and i stays 0. For example, a gd_weibgu of "2" while optIB is selected checks
        ' optWe.
        If Trim(bGb) <> Trim(bJ) Then
            Select Case Trim(bGb)
                Case "1"
                    optIB.Checked = True
                Case "2"
                    optWe.Checked = True
                Case Else
                    optAll.Checked = True
            End Select
        Else
            ' A gd_jupchk of "0" or "1" searches with 0, and any other value, such as "2",
            ' searches with 1.
            Select Case Trim(bJc)
                Case "0", "1"
                    i = 0
                Case Else
                    i = 1
            End Select
        End If

        ' A result of 0 from spreadRowSeek means no row was found, so no click is simulated.
        If spreadRowSeek(i, 0, 1, Chart) = 0 Then
            Return
        End If

        ' Passes Nothing for both sender and event arguments, so the handler must not depend on
        ' them.
        Call Me.sprLabReceipt_CellClick(Nothing, Nothing)
    End Sub

    Private Sub BlClear()
        ' Resets the shared gKey, empties the list grid and blanks the seven patient-state cells,
        ' so nothing from the previous patient remains.
        Call modEMRLab.GKeyClear(gKey)
        Me.sprInList.ActiveSheet.RowCount = 0
        InfoSet(sprPState.Sheets(0), "환자정보") = ""
        InfoSet(sprPState.Sheets(0), "낙상") = ""
        InfoSet(sprPState.Sheets(0), "욕창") = ""
        InfoSet(sprPState.Sheets(0), "통증") = ""
        InfoSet(sprPState.Sheets(0), "MMSE") = ""
        InfoSet(sprPState.Sheets(0), "GDS") = ""
        InfoSet(sprPState.Sheets(0), "CDR") = ""
        Me.txtBarcode.Text = ""
        ' Focus returns to the barcode box only when setting Setup8 is "Y", ready for the next
        ' scan.
        If UCase(WSREC.Setup8) = "Y" Then
            txtBarcode.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Fills modEMRLab.pRec with header and result lines for one order and prints it. It does
    ''' nothing when the chart is blank or auto print is off.
    ''' </summary>
    Private Sub bloodPrint(ByVal EKey As modEMRLab.GdKey, ByVal chTbl As String, ByVal laTbl As String, ByVal Blooder As String)
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim Rec As DataRow
        Dim Dt1 As DataTable = Nothing
        Dim Sql As String = ""
        Dim bAut As String
        Dim bPort As String
        Dim bPrt As String
        Dim aPrt As Printing.PrintDocument


        If Trim(EKey.Chart) = "" Then Return

        ' GumsasilPrt is split by position: character 1 is the auto flag, character 3 the layout,
        ' and characters 5 onward the printer name. So "Y,4,Lab" gives "Y", "4" and "Lab".
        bAut = Strings.Left(WSREC.GumsasilPrt, 1)
        bPort = Mid(WSREC.GumsasilPrt, 3, 1)
        bPrt = Mid(WSREC.GumsasilPrt, 5)
        ' The loop body runs at most once, so it acts as an If that leaves unless the flag is "Y".
        Do Until (UCase(bAut) = "Y")
            Return
        Loop
        With modEMRLab.pRec
            ' A Weibgu of "1" prints as 입원, and every other value prints as 외래.
            If Trim(EKey.Weibgu) = "1" Then
                .Weibgu = "입원"
            Else
                .Weibgu = "외래"
            End If
            .Chart = Trim(EKey.Chart)
            .Yuhyung = Trim(EKey.Yuhyung)
            .Suname = Trim(EKey.Suname)
            .Sex = Trim(EKey.Sex)
            .Nai = Val(EKey.Nai)
            .Byungsil = modEMRLab.vbFormat(EKey.Byungsil, "000/0000/00")
            .Ymd = modEMRLab.vbFormat(EKey.Ymd, "0000-00-00")
            .Doctor = doctorNameSeek(EKey.Jinchal, EKey.Ymd)
            .Kwamok = KwamokSeek(myCon, EKey.Jinchal, EKey.Ymd)
            .Gymd = EKey.Ymd
            .Chamgo = Trim(EKey.Chamgo)
            .Tester = Trim(Blooder)
            .Sangho = modCommon.WKSREC(gKey.Saup).SangHo
            .PrintDevice = bPrt
        End With

        Try
            ' Joins the two tables on ch_auto = la_chauto for category '03'. The result is ordered
            ' by ch_dup1 so that each test's sub-results arrive together.
            Sql = " SELECT ch_dup1, la_yscode, ch_myung, la_barno, la_submyung, la_sampletype, la_values, la_abnormal, la_danwi, la_jungsang, la_etc2 FROM " & chTbl & ", " & laTbl & " "
            Sql = Sql & " WHERE ch_auto = la_chauto "
            Sql = Sql & " AND ch_gdauto = " & EKey.gdAuto & " "
            Sql = Sql & " AND ch_gubun = '03' "
            Sql = Sql & " AND ch_ymd = '" & SqlText(EKey.Ymd) & "' "
            Sql = Sql & " AND ch_dc <> '1' "
            Sql = Sql & " AND la_dc <> '1' "
            Sql = Sql & " ORDER BY ch_dup1 ASC, ch_dup ASC "
            Dt1 = modCommon.My_SELECT(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            modCommon.ErrLog2(Sql, True)
            Return
        End Try
        If Dt1.Rows.Count = 0 Then
            Dt1 = Nothing
            Return
        End If

        j = 0
        ' PLine is rebuilt from scratch, and index 0 stays empty because lines are stored from
        ' index 1.
        modEMRLab.pRec.PLine = Nothing
        ReDim Preserve modEMRLab.pRec.PLine(0)
        For Each Rec In Dt1.Rows
            Application.DoEvents()
            j = j + 1
            i = Rec.Item("ch_dup1")
            ReDim Preserve modEMRLab.pRec.PLine(j)
            With modEMRLab.pRec.PLine(j)
                ' k holds the previous ch_dup1, so the code and name are filled only on the first
                ' line of each group. Later lines of the group leave them blank.
                If k <> i Then
                    .ysCode = Trim(Rec.Item("la_yscode") & "")
                    .ysMyung = Trim(Rec.Item("ch_myung") & "")
                    k = i
                End If
                .subMyung = Trim(Rec.Item("la_submyung") & "")
                .SampleType = Trim(Rec.Item("la_sampletype") & "")
                .Values = Trim(Rec.Item("la_values") & "")
                .Danwi = Trim(Rec.Item("la_danwi") & "")
                .Jungsang = Trim(Rec.Item("la_jungsang") & "")
                .Sutak = ""
                ' An la_etc2 of "1" prints 위탁, and an la_abnormal of "1" prints ★.
                If Trim(Rec.Item("la_etc2") & "") = "1" Then .Sutak = "위탁"
                .abNormal = ""
                If Trim(Rec.Item("la_abnormal") & "") = "1" Then .abNormal = "★"
            End With
        Next
        Dt1 = Nothing

        aPrt = New Printing.PrintDocument
        ' StandardPrintController sends the job without the page-progress dialog. An empty printer
        ' name keeps the default printer.
        aPrt.PrintController = New Printing.StandardPrintController()
        If Trim(bPrt) <> "" Then aPrt.PrinterSettings.PrinterName = Trim(bPrt)

        ' The layout character picks which modEMRLab routine draws the page.
        Select Case UCase(bPort)
            Case "2"

            Case "4"
                AddHandler aPrt.PrintPage, AddressOf modEMRLab.PrintType4
            Case "5"
                AddHandler aPrt.PrintPage, AddressOf modEMRLab.PrintType5
            Case "6"
                AddHandler aPrt.PrintPage, AddressOf modEMRLab.PrintType6
            Case "7"
                AddHandler aPrt.PrintPage, AddressOf modEMRLab.PrintType7
            Case "R"
                AddHandler aPrt.PrintPage, AddressOf modEMRLab.PrintTypeR
            Case Else
        End Select
        aPrt.Print()
        aPrt = Nothing
    End Sub

    ''' <summary>
    ''' Receives every open barcode of one order for the given blood drawer. It then sets gd03's
    ''' receipt status from how many la rows are still pending.
    ''' </summary>
    Private Sub bloodRecieptOne(ByVal EKey As modEMRLab.GdKey, ByVal chTbl As String, ByVal laTbl As String, ByVal JyTbl As String, ByVal jiTbl As String, ByVal Blooder As String)
        Dim Rec As DataRow
        Dim Dt1 As DataTable = Nothing
        Dim Dt2 As DataTable = Nothing
        Dim Sql As String = ""
        Dim Sqa As String = ""
        Dim Wk As String
        Dim jYmd As String
        Dim jBNO As String
        Dim uSql As String = ""
        Dim aTim As String

        ' Wk is eight key fields joined by commas, passed unchanged to each blWaitAdd call.
        Wk = Trim(EKey.Saup) & "," & Trim(EKey.Weibgu) & "," & Trim(EKey.Chart) & "," & Trim(EKey.Yuhyung)
        Wk = Wk & "," & Trim(EKey.Jinchal) & "," & Trim(EKey.Ymd) & "," & Trim(EKey.Gubun) & "," & Trim(EKey.SebuGubun)

        ' The receipt date comes from the form's date picker, not from the clock.
        jYmd = Format(YmdPicker.Value, "yyyyMMdd")

        Try
            Sql = " SELECT DISTINCT la_barno FROM " & laTbl & " "
            Sql = Sql & " WHERE la_gdauto = " & EKey.gdAuto & " "

            ' The chart and order date are matched against fixed 8-character slices of la_key
            ' starting at positions 6 and 21.
            Sql = Sql & " AND MID(la_key, 6, 8) = '" & SqlText(EKey.Chart) & "' "
            Sql = Sql & " AND MID(la_key, 21, 8) = '" & SqlText(EKey.Ymd) & "' "
            Sql = Sql & " AND la_etc4 <> '1' "
            Sql = Sql & " AND la_dc <> '1' "
            Sql = Sql & " ORDER BY la_barno ASC "

            Dt1 = modCommon.My_SELECT(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            modCommon.ErrLog2(Sql, True)
            Return
        End Try
        If Dt1.Rows.Count = 0 Then
            Dt1 = Nothing
            Return
        End If
        For Each Rec In Dt1.Rows
            jBNO = Trim(Rec.Item("la_barno") & "")
            ' Each barcode takes its own HHmmss time at the moment it is processed.
            aTim = Format(Date.Now, "HHmmss")
            Call blWaitAdd(EKey, jBNO, Wk, Blooder, jYmd, aTim, chTbl, laTbl, JyTbl, jiTbl, True, chkTime.Checked)
        Next

        Dt1 = Nothing
        aTim = Format(Date.Now, "HHmmss")
        Try
            ' This runs after all barcodes are processed, to count rows whose la_etc4 is still not
            ' '1'.
            Sql = " SELECT la_etc4 FROM " & laTbl & " "
            Sql = Sql & " WHERE la_gdauto = " & EKey.gdAuto & " "
            Sql = Sql & " AND la_etc4 <> '1' "
            Sql = Sql & " AND la_dc <> '1' "

            Dt1 = modCommon.My_SELECT(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            modCommon.ErrLog2(Sql, True)
            Return
        End Try
        ' If nothing is left, the order is marked '2' with the picker date, the current time and
        ' the drawer.
        If Dt1.Rows.Count = 0 Then
            Try
                uSql = " UPDATE gd03 SET "
                uSql = uSql & " gd_jupchk = '2', "
                uSql = uSql & " gd_jupymd = '" & jYmd & "', "
                uSql = uSql & " gd_juptime = '" & aTim & "', "
                uSql = uSql & " gd_jusername = '" & SqlText(Blooder) & "' "
                uSql = uSql & " WHERE gd_auto = " & EKey.gdAuto & " "
                uSql = uSql & " AND gd_ymd = '" & SqlText(EKey.Ymd) & "' "
                uSql = uSql & " AND gd_dc <> '1' "
                Call modCommon.My_EXECUTE(myCon, uSql, WSREC.DBDir)
            Catch ex As Exception
                modCommon.ErrLog2(uSql, True)
                Return
            End Try
        Else
            Try
                Sqa = " SELECT la_etc4 FROM " & laTbl & " "
                Sqa = Sqa & " WHERE la_gdauto = " & EKey.gdAuto & " "
                Sqa = Sqa & " AND la_etc4 = '1' "
                Sqa = Sqa & " AND la_dc <> '1' "
                Dt2 = modCommon.My_SELECT(myCon, Sqa, WSREC.DBDir)
            Catch ex As Exception
                modCommon.ErrLog2(Sqa, True)
                Return
            End Try
            ' If some rows remain and at least one is '1', the order is marked '1'. If none is
            ' '1', gd03 is left unchanged.
            If Dt2.Rows.Count > 0 Then
                Try
                    uSql = " UPDATE gd03 SET "
                    uSql = uSql & " gd_jupchk = '1', "
                    uSql = uSql & " gd_jupymd = '" & jYmd & "', "
                    uSql = uSql & " gd_juptime = '" & aTim & "', "
                    uSql = uSql & " gd_jusername = '" & SqlText(Blooder) & "' "
                    uSql = uSql & " WHERE gd_auto = " & EKey.gdAuto & " "
                    uSql = uSql & " AND gd_ymd = '" & SqlText(EKey.Ymd) & "' "
                    uSql = uSql & " AND gd_dc <> '1' "
                    Call modCommon.My_EXECUTE(myCon, uSql, WSREC.DBDir)
                Catch ex As Exception
                    modCommon.ErrLog2(uSql, True)
                    Return
                End Try
            End If
            Dt2 = Nothing
        End If
        Dt1 = Nothing

        ' EqListAdd runs only when setting Setup175 is "Y", and only after the status update has
        ' not failed.
        If UCase(WSREC.Setup175) = "Y" Then
            Call EqListAdd(EKey, laTbl)
        End If
    End Sub

End Class
