' Fills this lab receipt form's filter combo boxes, builds the receipt grid from visit and lab
' order records, and prints or exports that grid. On load the date pickers are set to today, the
' jinchal list is read for today and the ward list is loaded. _isLoaded is set only after that.
' LabInterface walks the visits returned by GdRepository and joins each one to its order rows
' through ChLaRepository. It writes a grouped header row and then one row per order into Sv,
' advancing Bar as it goes. GdPrint reads the filter combos back by their leading code characters,
' so the "code name" text format written by JinchalRead and ByungDongLoad must be kept.
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread

Partial Public Class FrmLabReceiptTimeChaged
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Both combo lists and ControlsLoad are filled before _isLoaded is raised, so the flag is
    ''' never True while the lists are still empty.
    ''' </summary>
    Private Sub FrmLabReceiptTimeChaged_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me)
        dtpSymd.Value = Format(Date.Now, "yyyy-MM-dd")
        dtpEymd.Value = Format(Date.Now, "yyyy-MM-dd")
        dptYmd.EditValue = Date.Now
        dptTime.EditValue = Date.Now

        JinchalRead(Format(Date.Now, "yyyyMMdd"))
        ByungDongLoad()
        ControlsLoad()

        _isLoaded = True


    End Sub

    ''' <summary>
    ''' One flag switches all six action controls together.
    ''' </summary>
    Private Sub ButtonEnabled(nEnabled As Boolean)
        cmdStart.Enabled = nEnabled
        btnSave.Enabled = nEnabled
        cmdPrint.Enabled = nEnabled
        cmdPrinter.Enabled = nEnabled
        cmdExcel.Enabled = nEnabled
        chkGubun.Enabled = nEnabled
    End Sub

    Public Sub ByungDongLoad()
        Dim tmpSQL As String = ""
        Dim TBCC3 As DataTable = Nothing
        Dim tBase As String

        ' Item 0 is the all entry, and GdPrint treats its leading "0" as no ward filter. Every
        ' other item is the first character of a distinct bs_dong plus " 병동". For example, a
        ' bs_dong of "301" gives "3 병동", and GdPrint reads back only that single leading
        ' character.
        cmbByungDong.Items.Clear()
        cmbByungDong.Items.Add("0 전  체")

        Try
            tmpSQL = " SELECT DISTINCT LEFT(bs_dong, 1) AS dong FROM bs "
            tmpSQL = tmpSQL & " ORDER BY dong ASC "
            TBCC3 = My_SELECT(myCon, tmpSQL, WSREC.DBDir)


        Catch ex As Exception
            ErrLog2(tmpSQL, True)
            ' On a query failure the list keeps only the all entry and no index is selected,
            ' because the SelectedIndex assignment below is skipped.
            Return
        End Try

        If TBCC3.Rows.Count > 0 Then
            For Each dRow As DataRow In TBCC3.Rows
                tBase = Trim(dRow("Dong") & "")
                cmbByungDong.Items.Add(tBase & " " & "병동")
            Next
        End If

        TBCC3 = Nothing
        cmbByungDong.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Returns the kt_myung of a kt row that meets three conditions: kt_kita starts with "11",
    ''' kt_code is not "00", and the fourth kt_code character equals the one-character ward code. On
    ''' a query error it logs and returns an empty string.
    ''' </summary>
    Public Function ByungDongSeek(station As String) As String
        Dim tmpSQL As String = ""
        Dim rtnCode As String

        Try
            tmpSQL = " SELECT kt_myung FROM kt " & vbCrLf &
            "      WHERE Left(kt_kita, 2) = '11' " & vbCrLf &
            "      And kt_code <> '00' " & vbCrLf &
            "      And Mid(kt_code, 4, 1) = @Station  "
            rtnCode = DpQueryFirst(Of String)(myCon, tmpSQL, New With {.Station = station}, "cs2002")

        Catch ex As Exception
            ErrLog2(tmpSQL, True)
            Return ""
        End Try

        Return rtnCode
    End Function


    Private Sub ExcelSave()
        ' Only users whose aPrint value trims to "1" may export. Everyone else gets a message and
        ' nothing is written.
        If Trim(LUsrR.aPrint) <> "1" Then
            Msg(LUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbNewLine & vbNewLine &
                  "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Msg("엑셀파일로 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub
        ' After a Yes answer the whole sprResult grid is written out by SpreadToExcel under the
        ' given title.
        SpreadToExcel(sprResult, "채혈시간리스트")
    End Sub


    ''' <summary>
    ''' Builds the page header from the current filter controls and prints the active sheet of
    ''' sprPrt in landscape, scaled to one page wide.
    ''' </summary>
    Private Sub GdPrint(sprPrt As FarPoint.Win.Spread.FpSpread, tTitle As String, Optional prtDialog As Boolean = False)
        Dim sInfo As FarPoint.Win.Spread.PrintInfo
        Dim FooterStr As String
        Dim xJinchal As String
        Dim xByungDong As String
        Dim Sv As FarPoint.Win.Spread.SheetView
        Dim xYmd As String = Format(Date.Now, "yyyyMMdd")
        Dim sYmd As String = Format(dtpSymd.Value, "yyyyMMdd")
        Dim eYmd As String = Format(dtpEymd.Value, "yyyyMMdd")
        Dim nJinchal As String = Microsoft.VisualBasic.Left(cmbJinchal.Text, 2)
        Dim nByungDong As String = Microsoft.VisualBasic.Left(cmbByungDong.Text, 1)

        ' The first two characters of the jinchal combo text are its code. "00" (the all entry) or
        ' a blank selection prints as all, and any other code is resolved to a name using the
        ' start date.
        If Trim(nJinchal) = "00" Or Trim(nJinchal) = "" Then
            xJinchal = "진료실전체"
        Else
            xJinchal = jinchalMyungSeek(nJinchal, sYmd, "")

        End If

        If Trim(nByungDong) = "0" Or Trim(nByungDong) = "" Then
            xByungDong = "병동전체"
        Else
            xByungDong = ByungDongSeek(nByungDong)

        End If

        ' Both branches end up at the active sheet, because when ActiveSheetIndex is 0 the sheet
        ' at index 0 is the active one.
        If sprPrt.ActiveSheetIndex = 0 Then
            Sv = sprPrt.Sheets(0)
        Else
            Sv = sprPrt.ActiveSheet
        End If


        sInfo = Sv.PrintInfo

        'Footer
        FooterStr = "/c/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1" & tTitle & "/n /n "
        Dim HeaderStr As String = "/l/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2 출력일자 : " & vbFormat(xYmd, "0000년 00월 00일") & "  진 료 실 :  " & xJinchal & "     병 동 :  " _
             & xByungDong & " 출력기간 :  " & vbFormat(sYmd, "0000년 00월 00일") & " ~" _
             & vbFormat(eYmd, "0000년 00월 00일") _
             & "/r/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2 #Page :" & "/p" & "/n "


        sInfo.Header = FooterStr & HeaderStr

        sInfo.Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape
        ' Color printing follows the Setup108 setting, compared case-insensitively against "Y".
        If UCase(WSREC.Setup108) = "Y" Then
            sInfo.ShowColor = True
        Else
            sInfo.ShowColor = False
        End If

        sInfo.ShowGrid = True
        sInfo.UseMax = True
        sInfo.PrintType = FarPoint.Win.Spread.PrintType.All

        ' The scale rule starts at 100% and steps down by 0.01, to no less than 30%, until the
        ' sheet fits the one-page width set below. The 1000-page height leaves the row count
        ' effectively unbounded.
        Dim p As New FarPoint.Win.Spread.SmartPrintRulesCollection
        ' show single page
        p.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1.0F, 0.3F, 0.01F))
        sInfo.SmartPrintRules = p
        sInfo.SmartPrintRules = p
        sInfo.SmartPrintPagesWide = 1

        sInfo.SmartPrintPagesTall = 1000

        sInfo.UseSmartPrint = True
        sInfo.Centering = FarPoint.Win.Spread.Centering.Horizontal

        If prtDialog Then
            sInfo.ShowPrintDialog = True
        End If

        If sprPrt.ActiveSheetIndex = 0 Then
            sprPrt.PrintSheet(0)
        Else
            sprPrt.PrintSheet(sprPrt.ActiveSheetIndex)
        End If

        sInfo = Nothing

    End Sub

    ''' <summary>
    ''' Lists doctors valid on Ymd. Rows with a blank doctor_jungji only need doctor_ymd on or
    ''' before Ymd. Rows with a doctor_jungji also need that value on or after Ymd.
    ''' </summary>
    Public Sub JinchalRead(Ymd As String)
        Dim tmpSQL As String = ""
        Dim tmpCode As String = ""
        Dim ResultSet As IEnumerable(Of cspModels.Cs2002.Doctor)

        cmbJinchal.Items.Clear()
        cmbJinchal.Items.Add("00 전  체")

        Try
            tmpSQL = " SELECT doctor_code, doctor_myung, doctor_jungji FROM doctor " & vbCrLf &
           "       WHERE (( doctor_jungji = '' AND doctor_ymd <= @Ymd) " & vbCrLf &
           "       OR ( doctor_jungji <> '' AND doctor_ymd <= @Ymd AND doctor_jungji >= @Ymd )) " & vbCrLf &
           "       ORDER BY doctor_code ASC, doctor_ymd DESC "
            ResultSet = DpQuery(Of cspModels.Cs2002.Doctor)(myCon, tmpSQL, New With {.ymd = Ymd}, "cs2002")

            ' Rows arrive sorted by code with the newest doctor_ymd first. Comparing each row with
            ' the previous code therefore keeps only the first, most recent name per code.
            For Each row In ResultSet
                If Trim(tmpCode) <> Trim(row.Code) Then
                    cmbJinchal.Items.Add(row.Code & " " & row.Myung)    '진료실명칭
                    tmpCode = Trim(row.Code)
                End If
            Next

        Catch ex As Exception
            ErrLog2(tmpSQL, True)
            Return
        End Try

        ' This line is not reached after a query error, so nothing is selected in that case.
        cmbJinchal.SelectedIndex = 0

        ' With only the all entry present there is nothing to choose, so the combo is disabled.
        If cmbJinchal.Items.Count < 2 Then cmbJinchal.Enabled = False

    End Sub


    ''' <summary>
    ''' Both values are escaped, with Nothing turned into an empty string, before being spliced into
    ''' the SQL. The first lb_myung is returned trimmed, or "" when no row matches or the query
    ''' fails.
    ''' </summary>
    Private Function LabBaseNameSeek(Inx As String, Code As String) As String
        Dim rtnVal As String = ""
        Dim Sql As String = ""
        Dim Local As DataTable = Nothing

        Try
            Sql = " SELECT lb_myung FROM labbase "
            Sql = Sql & " WHERE lb_index = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Inx, "")) & "' "
            Sql = Sql & " AND lb_code = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Code, "")) & "' "
            Local = My_SELECT(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sql, True)
            Return ""
        End Try

        If Local.Rows.Count = 0 Then
            rtnVal = ""
        Else
            rtnVal = Trim(Local.Rows(0)("lb_myung") & "")
        End If

        Local = Nothing

        Return rtnVal
    End Function

    ''' <summary>
    ''' Rebuilds Sv from scratch for the period and filters: one grouped header row per visit,
    ''' followed by one row per order under it.
    ''' </summary>
    Private Sub LabInterface(sWeibgu As String, tJinchal As String, Station As String,
                             Symd As String, Eymd As String, nProcess As String)
        Dim tBscode As String = ""
        Dim mIndate As String = ""
        Dim tWeibgu As String = ""
        Dim tChart As String = ""
        Dim tYuhyung As String = ""
        Dim tJincahl As String = ""
        ' Starts at -1 so that the first increment yields row 0, matching Sv.RowCount after its
        ' first increment.
        Dim rCnt As Integer = -1
        Dim ChTable As String
        Dim LaTable As String
        Dim isOverlap As Boolean = chkOverlap.Checked
        Dim stBorder As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(
                New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None),
                New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), Color.Blue),
                New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None),
                New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None),
                New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim Cal As New FarPoint.Win.Spread.CellType.EmptyCellType

        Bar.Value = 0

        Sv.RowCount = 0

        Dim gds = GdRepository.GetLabReceoptData(Symd, Eymd, sWeibgu, tJinchal, Station, nProcess)
        Dim Datas = gds.ToList()
        ' When nothing is found, the bar is filled and the grid stays empty.
        If Datas.Count = 0 Then
            Bar.Value = 100
            Exit Sub
        End If

        ' In 비정상 mode only visits whose Jupchk is "0" or blank are kept. This happens before the
        ' loop, so Total counts the filtered list.
        If Gubun = ReceiptType.비정상 Then
            Datas = Datas.Where(Function(f) f.Jupchk = "0" Or String.IsNullOrWhiteSpace(f.Jupchk)).ToList()
        End If


        Dim Total As Long = Datas.Count
        Dim Cnt As Long = 0

        For Each Gd As cspModels.Cs2002.VisitRecord In Datas
            Cnt += 1
            ' Table names come from the first six characters of the visit's Ymd, giving a separate
            ' ch and la table per month.
            ChTable = $"ch{Microsoft.VisualBasic.Left(Gd.Ymd, 6)}"
            LaTable = $"la{Microsoft.VisualBasic.Left(Gd.Ymd, 6)}"

            ' Visits with no joined order rows add nothing to the grid. They still advance Cnt,
            ' but the bar is not updated for them.
            Dim result = ChLaRepository.GetJoinReceiptList(LaTable, Symd, Eymd, Gd, nProcess)
            If result.Count = 0 Then Continue For

            ' In 비정상 mode a visit is shown only if BlWaitRepository finds a record matching its
            ' Auto value and the comma-joined key of these eight trimmed fields, in exactly this
            ' order.
            If Gubun = ReceiptType.비정상 Then
                Dim receiptData = $"{Trim(Gd.Saup)},{Trim(Gd.Weibgu)},{Trim(Gd.Chart)},{Trim(Gd.Yuhyung)},{Trim(Gd.Jinchal)},{Trim(Gd.Ymd)},{Trim(Gd.Gubun)},{Trim(Gd.SebuGubun)}"
                Dim isExists = BlWaitRepository.Exists(Gd.Auto, receiptData)
                If isExists = False Then Continue For
            End If
            ' Ward codes are cut to three characters before they are shown or compared.
            Gd.Bscode = Microsoft.VisualBasic.Left(Trim(Gd.Bscode), 3)

            rCnt += 1
            Sv.RowCount += 1

            ' Grouping cascade: each level (date, ward, chart, type, 외/입, jinchal) writes its
            ' cells only when its value differs from the previous visit. It also clears every
            ' lower-level tracker so those levels print again. With chkOverlap checked, every
            ' level prints on every visit. For example, two visits with the same date and ward but
            ' different charts fill only the chart cells and below on the second header row.
            If Trim(mIndate) <> Trim(Gd.Ymd) OrElse isOverlap Then
                ' TableExist runs for both month tables whenever the first six characters change.
                ' Because mIndate starts empty, the first visit always triggers it.
                If Microsoft.VisualBasic.Left(mIndate, 6) <> Microsoft.VisualBasic.Left(Gd.Ymd, 6) Then
                    TableExist(myCon, "support", WSREC.DBDir, ChTable, True)
                    TableExist(myCon, "support", WSREC.DBDir, LaTable, True)
                End If

                Sv.Cells(rCnt, Sv.Columns("처방일자").Index).Value = vbFormat(Gd.Ymd, "0000-00-00")
                Sv.Cells(rCnt, Sv.Columns("처방일자").Index, rCnt, Sv.Columns("병동").Index).BackColor = Color.FromArgb(45, 53, 111)
                Sv.Cells(rCnt, Sv.Columns("처방일자").Index, rCnt, Sv.Columns("병동").Index).ForeColor = Color.White
                ' stBorder marks the start of a new date group across every column. A chart change
                ' repeats it from the chart column onward.
                Sv.Cells(rCnt, 0, rCnt, Sv.ColumnCount - 1).Border = stBorder
                mIndate = Trim(Gd.Ymd)
                tBscode = ""
                tChart = ""
                tYuhyung = ""
                tWeibgu = ""
                tJincahl = ""
            End If
            If Trim(tBscode) <> Trim(Gd.Bscode) OrElse isOverlap Then
                Sv.Cells(rCnt, Sv.Columns("병동").Index).Value = Gd.Bscode
                Sv.Cells(rCnt, Sv.Columns("병동").Index, rCnt, Sv.Columns("차트번호").Index).BackColor = Color.FromArgb(45, 53, 111)
                Sv.Cells(rCnt, Sv.Columns("병동").Index, rCnt, Sv.Columns("차트번호").Index).ForeColor = Color.White
                tBscode = Gd.Bscode
                tChart = ""
                tYuhyung = ""
                tWeibgu = ""
                tJincahl = ""
            End If
            If Trim(tChart) <> Trim(Gd.Chart) OrElse isOverlap Then
                Sv.Cells(rCnt, Sv.Columns("차트번호").Index).Value = Gd.Chart
                Sv.Cells(rCnt, Sv.Columns("차트번호").Index, rCnt, Sv.Columns("User").Index).BackColor = Color.FromArgb(45, 53, 111)
                Sv.Cells(rCnt, Sv.Columns("차트번호").Index, rCnt, Sv.Columns("진료실").Index).ForeColor = Color.White
                Sv.Cells(rCnt, Sv.Columns("차트번호").Index, rCnt, Sv.ColumnCount - 1).Border = stBorder
                Sv.Cells(rCnt, Sv.Columns("U").Index).CellType = Cal
                Sv.Cells(rCnt, Sv.Columns("성").Index).Value = Gd.Sex
                Sv.Cells(rCnt, Sv.Columns("나이").Index).Value = Gd.Nai
                tChart = Gd.Chart
                tYuhyung = ""
                tWeibgu = ""
                tJincahl = ""
            End If
            If Trim(tYuhyung) <> Trim(Gd.Yuhyung) OrElse isOverlap Then
                Sv.Cells(rCnt, Sv.Columns("유형").Index).Value = CodeMyungSeek("유형", Gd.Yuhyung, False, "", False)
                Sv.Cells(rCnt, Sv.Columns("수진자명").Index).Value = Gd.Suname

                tYuhyung = Gd.Yuhyung
                tWeibgu = ""
                tJincahl = ""
            End If

            If Trim(tWeibgu) <> Trim(Gd.Weibgu) OrElse isOverlap Then
                ' Weibgu "1" shows as 입원. Any other value, including blank, shows as 외래.
                Sv.Cells(rCnt, Sv.Columns("외/입").Index).Value = If(Gd.Weibgu = "1", "입원", "외래")
                tWeibgu = Gd.Weibgu
                tJincahl = ""
            End If

            If Trim(tJincahl) <> Trim(Gd.Jinchal) OrElse isOverlap Then
                Sv.Cells(rCnt, Sv.Columns("진료실").Index).Value = Gd.Jinchal
                tJincahl = Gd.Jinchal
            End If

            Sv.SetRowHeight(rCnt, Sv.GetPreferredRowHeight(rCnt))
            For Each bl In result
                Dim ch As cspModels.Cs2002.Ch = bl.ChartRecord
                ' Only the first lab result of each order is used.
                Dim La As cspModels.Cs2002.LabResult = bl.LaList.FirstOrDefault()
                ' In 비정상 mode an order row is shown only if two conditions hold. First, the
                ' visit's Jupchk is "2" or the lab AcDate is set. Second, the visit Indate is not
                ' below AcDate when compared as strings.
                If Gubun = ReceiptType.비정상 Then
                    If Not ((Gd.Jupchk = "2" OrElse String.IsNullOrWhiteSpace(La.AcDate) = False) AndAlso Gd.Indate >= La.AcDate) Then
                        Continue For
                    End If
                End If

                rCnt += 1
                Sv.RowCount += 1

                Dim checkMergeCode As Callback = Sub()
                                                     Dim sMegercode As String = LabBaseNameSeek(Gd.Bscode, ch.YsCode)
                                                     Dim isMegerCode As Boolean = sMegercode = "7"
                                                 End Sub
                checkMergeCode()
                Sv.Cells(rCnt, Sv.Columns("처방코드").Index).Value = Trim(ch.YsCode)
                Sv.Cells(rCnt, Sv.Columns("약수가명칭").Index).Value = Trim(ch.Myung)
                ' Orders marked "M" are shown in orange, with an empty cell type in the U column
                ' and no lab details.
                If Trim(ch.MCodeGubun) = "M" Then
                    Sv.Cells(rCnt, Sv.Columns("처방코드").Index, rCnt, Sv.ColumnCount - 1).ForeColor = Color.FromArgb(255, 128, 0)
                    Sv.Cells(rCnt, Sv.Columns("U").Index).CellType = Cal
                Else
                    '처방진행정보
                    checkMergeCode()
                    ' Indate holds the date in its first eight characters and the time in
                    ' characters 9 to 14, splitting a yyyyMMddHHmmss value into its date and time
                    ' parts.
                    Dim indate As String = Microsoft.VisualBasic.Left(Gd.Indate, 8)
                    Dim intime As String = Microsoft.VisualBasic.Mid(Gd.Indate, 9, 6)

                    Sv.Cells(rCnt, Sv.Columns("검사명칭").Index).Value = Trim(La.SubMyung)
                    ' These Tags keep the ch record, the lab result and the visit attached to the
                    ' row, so they can be read back from the grid cells.
                    Sv.Cells(rCnt, Sv.Columns("C").Index).Tag = ch
                    Sv.Cells(rCnt, Sv.Columns("오더일자").Index).Value = sFormat(indate, "0000-00-00")
                    Sv.Cells(rCnt, Sv.Columns("오더일자").Index).Tag = La
                    Sv.Cells(rCnt, Sv.Columns("오더시간").Index).Value = sFormat(intime, "00:00:00")
                    Sv.Cells(rCnt, Sv.Columns("오더시간").Index).Tag = Gd

                    ' Collection date and time are filled only when Etc4 is "1". Their Tags hold
                    ' the raw digits, or "" when MCodeGubun is exactly "M".
                    If La.Etc4 = "1" Then
                        Dim achdate As String = Microsoft.VisualBasic.Left(La.AcDate, 8)
                        Dim achtime As String = Microsoft.VisualBasic.Mid(La.AcDate, 9, 6)
                        Sv.Cells(rCnt, Sv.Columns("채혈일자").Index).Value = sFormat(achdate, "0000-00-00")
                        Sv.Cells(rCnt, Sv.Columns("채혈일자").Index).Tag = If(ch.MCodeGubun = "M", "", sFormat(achdate, "00000000"))
                        Sv.Cells(rCnt, Sv.Columns("채혈시간").Index).Value = sFormat(achtime, "00:00:00")
                        Sv.Cells(rCnt, Sv.Columns("채혈시간").Index).Tag = If(ch.MCodeGubun = "M", "", sFormat(achtime, "000000"))
                    End If

                    ' The U cell mirrors whether Etc4 equals "1".
                    Sv.Cells(rCnt, Sv.Columns("U").Index).Value = (La.Etc4 = "1")
                    If Trim(La.Etc2) = "1" Then
                        Sv.Cells(rCnt, Sv.Columns("위탁").Index).Value = "위탁"
                    End If
                    Sv.Cells(rCnt, Sv.Columns("User").Index).Value = Trim(La.UserName)
                    Sv.Cells(rCnt, Sv.Columns("검사담당").Index).Value = Trim(La.Etc3)
                    Sv.SetRowHeight(rCnt, Sv.GetPreferredRowHeight(rCnt))
                End If
            Next

            ' Progress is the share of visits processed so far. For example, the third of four
            ' visits gives 75.
            Dim vRate As Double = (Cnt / Total) * 100
            Bar.Value = vRate
            Bar.Text = String.Format(" 조회중입니다. 잠시만 기다려주세요! {0}%", vRate)
        Next
        Bar.Text = " 조회가 완료되었습니다..!!"

    End Sub

    ''' <summary>
    ''' Looks up gs_myung for the order code. On a query error it falls back to the trimmed
    ''' subMyung.
    ''' </summary>
    Private Function LabNameSeek(ysCode As String, subMyung As String) As String
        Dim tmpSQL As String = ""
        Dim rtnCode As String

        Try
            tmpSQL = " SELECT gs_myung FROM kgs " & vbCrLf &
             "      WHERE gs_code = @YsCode "     '검사코드
            rtnCode = DpQueryFirst(Of String)(myCon, tmpSQL, New With {.YsCode = ysCode}, "cs2002")

        Catch ex As Exception
            ErrLog2(tmpSQL, True)
            Return Trim(subMyung)
        End Try

        Return rtnCode
    End Function

End Class
