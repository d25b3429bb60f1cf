' Finds skcode and skmyung for a patient, resolves printer names, builds print settings, loads
' logo and signature images from the database, and prints the 향정/마약 forms. GetSKcodeMyung uses
' ichRead and tewonDateSeek to fix a date window, then scans monthly js tables one month at a
' time. If that finds nothing, it falls back to GetSKcodeMyung_History. DoctorSignImg and
' DoctorDCSignImg pass a stored 16-character key to getEMRSignImage, and otherwise use the
' member's own signature. hyPrinting fills the shared PrintOptions before Print and clears it
' after, while PrintDocumentSetting resolves printers through GetPrinterName.
Imports cspCalculateStructure.clsCalculateStructure
Imports miteNo.modEMRMulri
Imports cspModCommon.modCommon
Imports MySql.Data.MySqlClient

Partial Module modEMRYakGuk

    ''' <summary>
    ''' A Nothing value becomes "" so the concatenated queries never fail. Any other value goes
    ''' through MySqlHelper.EscapeString, so it can sit inside a single-quoted SQL literal.
    ''' </summary>
    Private Function SqlText(value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Joins it and ich rows for the chart and Yuhyung where Ymd lies inside both the
    ''' it_ibymd..it_teymd range and the ch_startymd..ch_endymd range, with ch_kwamok below '80'.
    ''' Dates are yyyyMMdd strings, so string comparison matches date order. Only the first row is
    ''' used, and there is no ORDER BY. Teymd and Chungymd are filled from the ich end and start
    ''' dates, not from it_teymd.
    ''' </summary>
    Friend Function ichRead(ByRef itR As ittRecord, ByRef Chart As String, ByRef Yuhyung As String,
    ByRef Ymd As String) As Boolean
        Dim MyQry As String
        Dim MyTable As DataTable
        ichRead = False

        MyQry = " SELECT it.* ,ich.* FROM it,ich "
        MyQry += " WHERE it_auto = ch_itauto "
        MyQry += " AND it_chart = '" & SqlText(Chart) & "' "
        MyQry += " AND ch_yuhyung = '" & SqlText(Yuhyung) & "' "
        MyQry += " AND it_ibymd <= '" & SqlText(Ymd) & "' "
        ' An empty end date means the range is still open, so any Ymd after the start matches.
        MyQry += " AND ( it_teymd = '' OR ( it_teymd <> '' AND it_teymd >= '" & SqlText(Ymd) & "' ) ) "
        MyQry += " AND ch_startymd <= '" & SqlText(Ymd) & "' "
        MyQry += " AND ( ch_endymd = '' OR ( ch_endymd <> '' AND ch_endymd >= '" & SqlText(Ymd) & "' ) ) "
        MyQry += " AND ch_kwamok < '80' "
        MyTable = My_SELECT(myCon, MyQry, WSREC.DBDir)
        ' Returns True only when a row was found. Otherwise itR is left untouched.
        If (MyTable.Rows.Count > 0) Then
            ichRead = True
            With MyTable.Rows(0)
                itR.Chart = Trim(.Item("it_chart") & "")
                itR.Ibymd = Trim(.Item("it_ibymd") & "")
                itR.Teymd = Trim(.Item("ch_endymd") & "")
                itR.Chungymd = Trim(.Item("ch_startymd") & "")
            End With
        End If
    End Function

    ''' <summary>
    ''' Sets a date window from MSymd to MEymd. It then reads the earliest js row in that window,
    ''' checking the first month that has any rows. If skcode is still blank at the end, it falls
    ''' back to GetSKcodeMyung_History. Both outputs are reset to "" first, so a caller never sees
    ''' stale values.
    ''' </summary>
    Friend Sub GetSKcodeMyung(Saup As String, Ymd As String, Chart As String, Yuhyung As String, Weibgu As String,
                           ByRef skcode As String, ByRef skmyung As String)

        skcode = ""
        skmyung = ""

        Dim MyQry As String = ""

        Dim MyYmd_Tperiod As String = Format(DateTime.Now.AddMonths(3), "yyyyMMdd") '+ 3달 후

        Dim MSymd As String
        Dim MEymd As String
        Dim Tewon As String

        ' For Weibgu "1" the window comes from the matching stay. If ichRead finds no stay, the
        ' monthly scan is skipped and only the history fallback runs.
        If Weibgu = "1" Then
            Dim ittR As New ittRecord
            If (ichRead(ittR, Chart, Yuhyung, Ymd) = False) Then
                GoTo Jump1
            End If

            ' When the first character of Setup42 is Y, the window starts at the ich start date.
            ' Otherwise it starts at it_ibymd. Either way, a blank value falls back to Ymd.
            If UCase(Strings.Left(Trim(WSREC.Setup42), 1)) = "Y" Then
                '입력(IBYmd), 퇴원(teymd)
                'WSREC.Setup42 환자의 입원,퇴원년월을 기준으로 처방내역을 불러온다
                If Trim(ittR.Chungymd) = "" Then MSymd = Ymd Else MSymd = ittR.Chungymd
            Else
                '입력(IBYmd), 퇴원(teymd)
                If Trim(ittR.Ibymd) = "" Then MSymd = Ymd Else MSymd = ittR.Ibymd
            End If

            If Trim(ittR.Teymd) = "" Then MEymd = Ymd Else MEymd = ittR.Teymd

            ' A discharge date earlier than the current end shortens the window. Example: MEymd
            ' 20240531 with Tewon 20240515 gives MEymd 20240515.
            Tewon = tewonDateSeek(ittR.Chart, ittR.Ibymd)
            If (Trim(Tewon) <> "") And (Trim(MEymd) > Trim(Tewon)) Then MEymd = Tewon

            '####### EMR에서 당월 조제료 변경 관련 #########################
            '##### MyYmd_Tperiod 달의 마지막날로 바뀌어 있는 것을 표현 ######################
            If Strings.Left(MEymd, 6) > Strings.Left(MyYmd_Tperiod, 6) Then
                MEymd = Strings.Left(MyYmd_Tperiod, 6) & "31"
            End If
        Else
            ' The window is just Ymd when Setup176 is Y or Ymd is on or after 20130701. Otherwise
            ' it is the whole month, e.g. 20120415 gives 20120401..20120431.
            If UCase(WSREC.Setup176) = "Y" Or Trim(Ymd) >= "20130701" Then
                MSymd = Ymd
                MEymd = Ymd
            Else
                MSymd = Left(Ymd, 6) & "01"
                MEymd = Left(Ymd, 6) & "31"
            End If
        End If

        ' Val plus Format "0000-00-00" turns 20240415 into "2024-04-15". MSymd must already be a
        ' valid date here, because only MEymd gets the fallback below.
        Dim MSDy As Date = CDate(Format(Val(MSymd), "0000-00-00"))
        Dim MEDy As Date

        ' If the end day does not exist, the last day of that month is used instead. Example:
        ' 20240431 becomes 2024-04-30.
        If (IsDate(Format(Val(MEymd), "0000-00-00"))) Then
            MEDy = CDate(Format(Val(MEymd), "0000-00-00"))
        Else
            Dim MEY As Integer = Left(MEymd, 4)
            Dim MEM As Integer = Mid(MEymd, 5, 2)
            MEDy = CDate(MEY & "-" & Format(MEM, "00") & "-" & DateTime.DaysInMonth(MEY, MEM))
        End If

        Dim tmpSDy As Date
        Dim tmpEDy As Date
        Dim TmpBuTableName As String

        tmpSDy = MSDy
        ' Runs once per calendar month, comparing yyyyMM strings. Example: 2024-03-15..2024-05-10
        ' is queried as 03-15..03-31, then 04-01..04-30, then 05-01..05-10.
        Do While Format(tmpSDy, "yyyyMM") <= Format(MEDy, "yyyyMM")

            ' The first month keeps the real start day. After AddMonths, later months keep that
            ' day, so they are reset to the 1st here.
            tmpSDy = IIf(tmpSDy = MSDy, tmpSDy, Format(tmpSDy, "yyyy-MM-01"))
            tmpEDy = IIf(Format(tmpSDy, "yyyyMM") = Format(MEDy, "yyyyMM"), MEDy,
                      Format(tmpSDy, "yyyy-MM-" & DateTime.DaysInMonth(tmpSDy.Year, tmpSDy.Month)))

            ' Each month lives in its own table, jsyyyyMM, in database "jinryo" & Saup. Months
            ' whose table does not exist are skipped.
            TmpBuTableName = "js" & Format(tmpSDy, "yyyyMM")

            If (TableExist(myCon, "jinryo", "jinryo" & Saup, TmpBuTableName, False) = True) Then
                MyQry = " SELECT js_symd, js_skcode, js_etc4 FROM " & TmpBuTableName & " "
                MyQry = MyQry & " WHERE js_saup = '" & SqlText(Saup) & "' "
                MyQry = MyQry & " AND js_weibgu = '" & SqlText(Weibgu) & "' "
                MyQry = MyQry & " AND js_chart = '" & SqlText(Chart) & "' "
                MyQry = MyQry & " AND js_yuhyung = '" & SqlText(Yuhyung) & "' "
                MyQry = MyQry & " AND js_ymd >= '" & Format(tmpSDy, "yyyyMMdd") & "' "
                MyQry = MyQry & " AND js_ymd <= '" & Format(tmpEDy, "yyyyMMdd") & "' "
                ' Because of this ORDER BY, row 0 has the earliest js_symd. The first month that
                ' returns any row ends the loop.
                MyQry = MyQry & " ORDER BY js_symd ASC, js_etc1 ASC, js_dup ASC "
                Dim MyTable As DataTable = My_SELECT(myCon, MyQry, "jinryo" & Saup)
                If MyTable.Rows.Count > 0 Then
                    Dim MySymd As String = Trim(MyTable.Rows(0).Item("js_symd") & "")
                    ' Dots are removed from the code, so "A01.2" becomes "A012". When js_etc4 is
                    ' blank, skMyungSeek is asked for the name using the code and js_symd.
                    skcode = Replace(Trim(MyTable.Rows(0).Item("js_skcode") & ""), ".", "")
                    skmyung = Trim(MyTable.Rows(0).Item("js_etc4") & "")
                    If skmyung <> "" Then
                        Exit Do
                    Else
                        skmyung = skMyungSeek(skcode, MySymd)
                        Exit Do
                    End If
                End If
                MyTable = Nothing
            End If
            tmpSDy = tmpSDy.AddMonths(1)
        Loop
Jump1:

        ' Reached when the scan found nothing or no stay matched. The history table is then tried
        ' for both values.
        If Trim(skcode) = "" Then
            GetSKcodeMyung_History(Saup, Ymd, Chart, Yuhyung, Weibgu, skcode, skmyung)
        End If

    End Sub

    ''' <summary>
    ''' Returns it_teymd for the stay that has this chart and admission date. If no row matches, it
    ''' returns "".
    ''' </summary>
    Public Function tewonDateSeek(ByVal Chart As String, ByVal Ibymd As String) As String
        Dim mySql As String = " SELECT it_teymd FROM it "
        mySql = mySql & " WHERE it_chart = '" & SqlText(Chart) & "' "
        mySql = mySql & " AND it_ibymd = '" & SqlText(Ibymd) & "' "
        Dim Tbl As DataTable = My_SELECT(myCon, mySql, WSREC.DBDir)
        If Tbl.Rows.Count = 0 Then
            tewonDateSeek = ""
        Else
            tewonDateSeek = Trim(Tbl.Rows(0).Item("it_teymd") & "")
        End If
        Tbl = Nothing
    End Function

    ''' <summary>
    ''' Reads the newest 'C' row with a non-empty dd_jinchal from the per-chart d table. Only rows
    ''' dated on or after the latest qualifying ich start are considered. The outputs are
    ''' overwritten only when a row comes back.
    ''' </summary>
    Friend Sub GetSKcodeMyung_History(Saup As String, Ymd As String, Chart As String, Yuhyung As String,
                                   Weibgu As String,
                           ByRef skcode As String, ByRef skmyung As String)

        ' Charts are grouped into tables by thousands, rounded up. Example: chart "12345" gives
        ' 12, then 13, then "d00013000". Chart "12000" also maps to d00013000, and a non-numeric
        ' chart maps to d00001000.
        Dim dBuTableName As String = "d" & Format((Val(Chart) \ 1000 + 1) * 1000, "00000000")
        ' If the table is missing, the ELSE branch returns one row of empty strings. That sets
        ' skcode and skmyung to "".
        Dim MyQry As String = " IF EXISTS(SELECT 1 FROM information_schema.tables WHERE table_schema = '" & SqlText(WSREC.DBDir) & "' and table_name = '" & dBuTableName & "') THEN "
        MyQry = MyQry & " SELECT dd_code, dd_myung FROM " & dBuTableName
        MyQry = MyQry & " WHERE dd_saup = '" & SqlText(Saup) & "' "
        MyQry = MyQry & " AND dd_weibgu = '" & SqlText(Weibgu) & "' "
        MyQry = MyQry & " AND dd_chart = '" & SqlText(Chart) & "' "
        MyQry = MyQry & " AND dd_yuhyung = '" & SqlText(Yuhyung) & "' "
        MyQry = MyQry & " AND dd_jinchal <> '' "
        MyQry = MyQry & " AND dd_gubun = 'C' "
        ' GROUP_CONCAT ordered descending, then SUBSTRING_INDEX(...,1), picks the latest
        ' qualifying ch_startymd. An ich row qualifies if it has ch_gubun '0' and has started, or
        ' if its range covers Ymd, and it must have ch_jabo '0'. If no ich row qualifies, the
        ' subquery is NULL, no dd row matches, and the outputs are kept.
        MyQry = MyQry & " AND dd_ymd >= (SELECT SUBSTRING_INDEX(GROUP_CONCAT(ch_startymd ORDER BY ch_startymd DESC),',',1) " &
            " FROM it " &
            " INNER JOIN ich ON  it_chart = ch_chart AND it_ibymd = ch_ibymd " &
            " WHERE ch_chart = '" & SqlText(Chart) & "' AND ch_ibymd <= '" & SqlText(Ymd) & "' " &
            " AND ((ch_gubun = '0' AND ch_startymd <= '" & SqlText(Ymd) & "') OR (ch_startymd <= '" & SqlText(Ymd) & "' AND ch_endymd >= '" & SqlText(Ymd) & "')) AND ch_jabo = '0' )"
        ' Newest dd_ymd first, then by dd_dup. Only row 0 is read.
        MyQry = MyQry & " ORDER BY dd_ymd DESC, dd_dup; "
        MyQry = MyQry & " ELSE "
        MyQry = MyQry & " SELECT '' dd_code, '' dd_myung ; "
        MyQry = MyQry & " END IF "
        Dim MyTable As DataTable
        MyTable = My_SELECT(myCon, MyQry, WSREC.DBDir)
        If MyTable.Rows.Count > 0 Then
            skcode = Trim(MyTable.Rows(0).Item("dd_code") & "")
            skmyung = Trim(MyTable.Rows(0).Item("dd_myung") & "")
        End If
        MyTable = Nothing
    End Sub

    ''' <summary>
    ''' Collects every row whose column-1 Tag is a chYakgukRecord, up to the last row with data.
    ''' MyCheck is set to "1" for all rows when AllChecking is set. When nChk is set, it is the
    ''' inverse of Check. Otherwise it follows the cell's checkbox value.
    ''' </summary>
    Friend Function GetListChR(Sv As FarPoint.Win.Spread.SheetView, Optional nChk As Boolean = False, Optional AllChecking As Boolean = False) As List(Of miteNo.chYakgukRecord)
        GetListChR = New List(Of miteNo.chYakgukRecord)

        With Sv
            For tRow As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If TypeOf .Cells(tRow, 1).Tag Is miteNo.chYakgukRecord Then
                    Dim chR As New miteNo.chYakgukRecord
                    chR = .Cells(tRow, 1).Tag
                    If AllChecking Then
                        chR.MyCheck = "1"
                    Else
                        If nChk = True Then
                            chR.MyCheck = IIf(chR.Check = "1", "0", "1")
                        Else
                            chR.MyCheck = IIf(.Cells(tRow, 1).Value = True, "1", "0")
                        End If
                    End If
                    GetListChR.Add(chR)
                End If
            Next
        End With
    End Function
    ''' <summary>
    ''' Matches the request against each cached printer's Name or Portname, ignoring case. It
    ''' returns the port or the name as asked, or "" when nothing matches. Members are late-bound on
    ''' Object.
    ''' </summary>
    Private Function FindPrinterName(printerName As String, isReturnPort As Boolean) As String
        For Each printer As Object In Win32_Printer
            If String.Compare(printer.Name, printerName, True) = 0 Or
               String.Compare(printer.Portname, printerName, True) = 0 Then
                Return If(isReturnPort, printer.Portname, printer.Name)
            End If
        Next
        Return ""
    End Function
    ''' <summary>
    ''' An empty pName returns the system default printer. When 출력_포트변환사용안함 is set, pName is
    ''' returned unchanged. Otherwise the cache is loaded if empty, and an empty list still falls
    ''' back to the default printer. A miss reloads the list and searches once more, so "" can be
    ''' returned.
    ''' </summary>
    Public Function GetPrinterName(pName As String, Optional ReturnPort As Boolean = False) As String
        If (pName <> "") Then
            If BaseListR.지원실.출력_포트변환사용안함 Then
                Return pName
            End If

            If Win32_Printer.Count = 0 Then
                InitializeWin32Printer()

                If Win32_Printer.Count = 0 Then GoTo DefaultPrinter
            End If

            Dim RetPrinterName As String = FindPrinterName(pName, ReturnPort)

            If String.IsNullOrEmpty(RetPrinterName) Then
                InitializeWin32Printer()
                RetPrinterName = FindPrinterName(pName, ReturnPort)
            End If

            Return RetPrinterName
        End If

DefaultPrinter:
        Dim PrtName As Printing.PrinterSettings = New Printing.PrinterSettings
        Return PrtName.PrinterName
    End Function

    ''' <summary>
    ''' StandardPrintController prints without the progress dialog. prtR must be supplied, because
    ''' every branch reads it.
    ''' </summary>
    Friend Function PrintDocumentSetting(Optional YakGubun As String = "", Optional prtR As PrintOptionRecord = Nothing) As Printing.PrintDocument
        Dim Pd As New Printing.PrintDocument
        Pd.PrintController = New Printing.StandardPrintController

        Select Case YakGubun
            Case "향정"
                ' One copy is printed when ChartPrint is 1 or a sorted YakPrint is set. Otherwise
                ' HyMaesu copies are printed, e.g. ChartPrint 0 and HyMaesu 3 gives 3. In the
                ' ChartPrint-1, unsorted case, hyPrinting puts HyMaesu into TotalMaesu instead.
                Pd.PrinterSettings.Copies = IIf(prtR.ChartPrint = 1 Or (prtR.YakPrint = 1 And prtR.YakPrint_Sort = True), 1, prtR.HyMaesu)
                Pd.PrinterSettings.PrinterName = GetPrinterName(prtR.HyPrintName)
            Case "마약"
                Pd.PrinterSettings.Copies = IIf(prtR.ChartPrint = 1 Or (prtR.YakPrint = 1 And prtR.YakPrint_Sort = True), 1, prtR.DrugMaesu)
                Pd.PrinterSettings.PrinterName = GetPrinterName(prtR.DrugPrintName)
            Case "약봉투"
                Pd.PrinterSettings.Copies = 1
                ' The envelope printer name is used as given, without lookup through
                ' GetPrinterName.
                Pd.PrinterSettings.PrinterName = prtR.YbtPrintName
            Case Else
                Pd.PrinterSettings.Copies = IIf(prtR.ChartPrint = 1, 1, prtR.inMaesu)
                Pd.PrinterSettings.PrinterName = GetPrinterName(prtR.inPrintName)

                ' Sizes are in hundredths of an inch. Form "H" gets A5 landscape, and every other
                ' form gets A4 portrait.
                If (prtR.inForm = "H") Then
                    Dim paperSize As New Printing.PaperSize("A5", 582, 827)
                    paperSize.RawKind = Printing.PaperKind.A5
                    Pd.DefaultPageSettings.PaperSize = paperSize
                    Pd.DefaultPageSettings.Landscape = True
                Else
                    Dim paperSize As New Printing.PaperSize("A4", 827, 1169) '827, 1169
                    paperSize.RawKind = Printing.PaperKind.A4
                    Pd.DefaultPageSettings.PaperSize = paperSize
                    Pd.DefaultPageSettings.Landscape = False
                End If

        End Select
        Return Pd
    End Function

    ''' <summary>
    ''' Returns the image stored in setup row 01/040, or Nothing. The MemoryStream stays open
    ''' because Image.FromStream reads from it for the image's lifetime.
    ''' </summary>
    Friend Function Logo() As Image
        Dim img As Image = Nothing
        Dim MyQry As String = " SELECT su_image FROM setup"
        MyQry += " WHERE su_kwamok = '01'"
        MyQry += " AND su_no = '040'"
        MyQry += " AND su_image <> '' "
        Dim MyTbl As DataTable
        MyTbl = My_SELECT(myCon, MyQry, WSREC.DBDir)
        If (MyTbl.Rows.Count > 0) AndAlso
           (MyTbl.Rows(0).IsNull("su_image") = False) Then
            Dim ms As New System.IO.MemoryStream(CType(MyTbl.Rows(0).Item("su_image"), Byte()))
            img = Image.FromStream(ms)
        End If
        MyTbl = Nothing
        Return img
    End Function

    ''' <summary>
    ''' A 16-character key is expected. Characters 1–4 pick the table emrsign + those four
    ''' characters, with backticks doubled. Characters 7 onward are matched against es_auto, and
    ''' characters 5–6 are not used here.
    ''' </summary>
    Friend Function getEMRSignImage(EMRSignAuto As String) As Image
        If Len(EMRSignAuto) <> "16" Then Return Nothing

        Dim RetImg As Image = Nothing
        Dim MyQry As String = " SELECT es_sign FROM `emrsign" & Replace(Mid(EMRSignAuto, 1, 4), "`", "``") & "`"
        MyQry = MyQry & " WHERE es_auto = '" & SqlText(Mid(EMRSignAuto, 7)) & "'"
        Dim MyTable As DataTable = My_SELECT(myCon, MyQry, WSREC.DBDir)
        If (MyTable.Rows.Count > 0) AndAlso
           (MyTable.Rows(0).IsNull("es_sign") = False) Then

            Dim ms As New System.IO.MemoryStream(CType(MyTable.Rows(0).Item("es_sign"), Byte()))
            RetImg = Image.FromStream(ms)
        End If
        MyTable.Dispose()
        Return RetImg
    End Function

    ''' <summary>
    ''' Reads jy_dcsign for jy_auto from the monthly jyYYYYMM table in JinryoDir &amp; Saup and
    ''' decodes it with the default encoding. A 16-character result is treated as an EMR signature
    ''' key. Anything else falls back to the member's user_sign. An empty ID gives Nothing.
    ''' </summary>
    Friend Function DoctorDCSignImg(ID As String, Ymd As String, Auto As Double, Saup As String) As Image
        Dim RetImg As Image = Nothing
        If ID <> "" Then
            Dim MySign As String = ""
            If Ymd <> "" And Auto > 0 Then
                Dim MyQry As String = " SELECT jy_dcsign FROM `jy" & Replace(Mid(Ymd, 1, 6), "`", "``") & "`"
                MyQry = MyQry & " WHERE jy_auto = " & Auto
                Dim MyTable As DataTable = My_SELECT(myCon, MyQry, WSREC.JinryoDir & Saup)
                If (MyTable.Rows.Count > 0) AndAlso
                   (MyTable.Rows(0).IsNull("jy_dcsign") = False) Then
                    MySign = System.Text.Encoding.Default.GetString(MyTable.Rows(0).Item("jy_dcsign"))
                End If
                MyTable = Nothing
            End If

            If Len(MySign) = 16 Then
                RetImg = getEMRSignImage(MySign)
            Else
                Dim MyQry As String = " SELECT user_sign FROM member"
                MyQry = MyQry & " WHERE user_id = '" & SqlText(ID) & "'"
                Dim myTable As DataTable
                myTable = My_SELECT(myCon, MyQry, WSREC.DBDir)
                If (myTable.Rows.Count > 0) AndAlso
                   (myTable.Rows(0).IsNull("user_sign") = False) Then

                    Dim ms As New System.IO.MemoryStream(CType(myTable.Rows(0).Item("user_sign"), Byte()))
                    RetImg = Image.FromStream(ms)
                End If
                myTable = Nothing
            End If

        End If
        Return RetImg
    End Function
    ''' <summary>
    ''' Same lookup as DoctorDCSignImg, but it reads the jy_docsign column.
    ''' </summary>
    Friend Function DoctorSignImg(ID As String, Ymd As String, Auto As Double, Saup As String) As Image
        Dim RetImg As Image = Nothing
        If ID <> "" Then
            Dim MySign As String = ""
            If Ymd <> "" And Auto > 0 Then
                Dim MyQry As String = " SELECT jy_docsign FROM `jy" & Replace(Mid(Ymd, 1, 6), "`", "``") & "`"
                MyQry = MyQry & " WHERE jy_auto = " & Auto
                Dim MyTable As DataTable = My_SELECT(myCon, MyQry, WSREC.JinryoDir & Saup)
                If (MyTable.Rows.Count > 0) AndAlso
                   (MyTable.Rows(0).IsNull("jy_docsign") = False) Then
                    MySign = System.Text.Encoding.Default.GetString(MyTable.Rows(0).Item("jy_docsign"))
                End If
                MyTable = Nothing
            End If

            If Len(MySign) = 16 Then
                RetImg = getEMRSignImage(MySign)
            Else
                Dim MyQry As String = " SELECT user_sign FROM member"
                MyQry = MyQry & " WHERE user_id = '" & SqlText(ID) & "'"
                Dim myTable As DataTable
                myTable = My_SELECT(myCon, MyQry, WSREC.DBDir)
                If (myTable.Rows.Count > 0) AndAlso
                   (myTable.Rows(0).IsNull("user_sign") = False) Then

                    Dim ms As New System.IO.MemoryStream(CType(myTable.Rows(0).Item("user_sign"), Byte()))
                    RetImg = Image.FromStream(ms)
                End If
                myTable = Nothing
            End If

        End If
        Return RetImg
    End Function

    ''' <summary>
    ''' Sets MaxLine from the form: 1 and 3 give 17, 2 gives 5, and 4 gives 50. A YakPrint of "1"
    ''' forces it to 1. Any other form returns False without printing. For 마약, DrugForm is copied
    ''' into prtR.HyForm, so the caller's record is changed.
    ''' </summary>
    Friend Function hyPrinting(prtR As PrintOptionRecord, Gubun As String) As Boolean
        prtR.MaxLine = 0
        Select Case Gubun
            Case "마약"
                prtR.HyForm = prtR.DrugForm
        End Select

        Select Case prtR.HyForm
            Case "1", "3"
                prtR.MaxLine = 17
            Case "2"
                prtR.MaxLine = 5
            Case "4"    '처방전지
                prtR.MaxLine = 50
        End Select

        If prtR.YakPrint = "1" Then prtR.MaxLine = 1

        If prtR.MaxLine = 0 Then Return False

        prtR.JobTitle = Gubun
        prtR.NowMaesu = 1

        Dim MyTable As New DataTable

        ' ChartPrint 0 always prints one set. Otherwise TotalMaesu takes the configured count only
        ' in the unsorted case, mirroring the driver copy count chosen in PrintDocumentSetting.
        Select Case prtR.ChartPrint
            Case 0 '환자출력
                prtR.TotalMaesu = 1
            Case Else
                Select Case Gubun
                    Case "향정"
                        prtR.TotalMaesu = IIf(prtR.ChartPrint = 1 And Not (prtR.YakPrint = 1 And prtR.YakPrint_Sort = True), prtR.HyMaesu, 1)
                    Case "마약"
                        prtR.TotalMaesu = IIf(prtR.ChartPrint = 1 And Not (prtR.YakPrint = 1 And prtR.YakPrint_Sort = True), prtR.DrugMaesu, 1)
                End Select
        End Select

        Select Case prtR.HyForm
            Case "1", "3", "4"
                Dim Pd As Printing.PrintDocument = PrintDocumentSetting(Gubun, prtR)
                ' The PrintPage handler reads the shared PrintOptions, so it is set before Print,
                ' which raises PrintPage while it runs. It is cleared and the handler removed
                ' afterwards. Forms 1, 3 and 4 use hyPrint_Laser1.
                PrintOptions = prtR
                AddHandler Pd.PrintPage, AddressOf hyPrint_Laser1
                Pd.Print()
                RemoveHandler Pd.PrintPage, AddressOf hyPrint_Laser1
                PrintOptions = Nothing

            Case "2"
                ' Form 2 uses hyPrint_Laser2 with the same set, print and clear order.
                Dim Pd As Printing.PrintDocument = PrintDocumentSetting(Gubun, prtR)
                PrintOptions = prtR
                AddHandler Pd.PrintPage, AddressOf hyPrint_Laser2
                Pd.Print()
                RemoveHandler Pd.PrintPage, AddressOf hyPrint_Laser2
                PrintOptions = Nothing

        End Select

        Return True
    End Function


End Module
