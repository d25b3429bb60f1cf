' Prints a Spread sheet as a landscape report and supplies the lookups behind its header and the
' doctor filter. GdPrint turns the selected doctor and ward combo codes into names, builds the
' page header from them and the date range, and then prints. It prints sheet 2 when sheet 0 is
' active. JinchalRead fills the doctor combo whose leading two characters GdPrint reads back as a
' code. EscapeSqlText prepares every value put into the lookup queries.
Imports FarPoint.Win.Spread
Imports cspModCommon

Partial Public Class FrmLabResultList
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "보고서출력"
    Private Sub GdPrint(sprPrt As FpSpread, tTitle As String, Optional prtDialog As Boolean = False)
        Dim rptObj As SheetView
        Dim strJDate As String : Dim strTitle As String : Dim strEymd As String
        Dim strJinchal As String : Dim strByungDong As String : Dim strJcode As String

        strJDate = Format(Date.Now, "yyyyMMdd")
        strTitle = Format(dtpSymd.Value, "yyyyMMdd") : strEymd = Format(dtpEymd.Value, "yyyyMMdd")

        ' Combo items read "code name", so the leading characters are the code. For example, "00 전
        ' 체" gives "00", and an empty or all-zero code prints as every clinic or ward.
        strJcode = Strings.Left(cmbJinchal.Text, 2) : strByungDong = Strings.Left(cmbByungDong.Text, 1)
        If Trim(strJcode) = "00" Or Trim(strJcode) = "" Then
            strJinchal = "진료실전체"
        Else
            strJinchal = jinchalMyungSeek(strJcode, strTitle)
        End If
        If Trim(strByungDong) = "0" Or Trim(strByungDong) = "" Then
            strByungDong = "병동전체"
        Else
            strByungDong = ByungDongSeek(strByungDong)
        End If

        Dim rptHead As String
        ' When sheet 0 is active, column widths are applied to sheet 0 and PrintLabInterface runs
        ' first, but the output always comes from sheet 2. Its PrintInfo is the one configured
        ' below.
        If sprPrt.ActiveSheetIndex = 0 Then
            GetHeaderWidthsAndApply(sprPrt.Sheets(0), False)
            PrintLabInterface()
            rptObj = sprPrt.Sheets(2)
        Else
            rptObj = sprPrt.ActiveSheet
        End If

        Dim objPrintInfo As PrintInfo = rptObj.PrintInfo

        ' In the Spread header codes, /c, /l and /r set alignment, /p inserts the page number and
        ' /n starts a new line. The title is centred above a left-aligned info line with a
        ' right-aligned page counter.
        rptHead = "/c/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1" & tTitle & "/n /n "
        Dim rptPage As String = "/l/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2 출력일자 : " & vbFormat(strJDate, "0000년 00월 00일") & "  진 료 실 :  " & strJinchal _
                                                & "     병 동 :  " & strByungDong & " 출력기간 :  " & vbFormat(strTitle, "0000년 00월 00일") & " ~" & vbFormat(strEymd, "0000년 00월 00일") _
                                               & "/r/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2 #Page :" & "/p" & "/n "

        objPrintInfo.Header = rptHead & rptPage

        objPrintInfo.Orientation = PrintOrientation.Landscape
        ' Colour output is controlled by the workstation setting Setup108, and only an uppercase
        ' "Y" after UCase turns it on.
        If UCase(WSREC.Setup108) = "Y" Then
            objPrintInfo.ShowColor = True
        Else
            objPrintInfo.ShowColor = False
        End If

        objPrintInfo.ShowGrid = True
        objPrintInfo.UseMax = True
        objPrintInfo.PrintType = PrintType.All

        Dim objSmartCol As New SmartPrintRulesCollection

        ' This scales the sheet from 1.0 down to 0.3 in steps of 0.01 until it fits. With one page
        ' wide and up to 1000 tall, only the width is forced onto a single page.
        objSmartCol.Add(New ScaleRule(ResetOption.All, 1, 0.3F, 0.01F))

        objPrintInfo.SmartPrintRules = objSmartCol
        objPrintInfo.SmartPrintRules = objSmartCol

        'Printing property setting
        objPrintInfo.SmartPrintPagesWide = 1I
        objPrintInfo.SmartPrintPagesTall = 1000I

        objPrintInfo.UseSmartPrint = True
        objPrintInfo.Centering = Centering.Horizontal

        If prtDialog = True Then
            objPrintInfo.ShowPrintDialog = True
        End If

        If sprPrt.ActiveSheetIndex = 0 Then
            sprPrt.PrintSheet(2)
        Else
            sprPrt.PrintSheet(sprPrt.ActiveSheetIndex)
        End If

        objPrintInfo = Nothing
    End Sub

    Private Sub headerInsert(sprObj As FpSpread)
        Dim j As Integer : Dim strJepmok As String
        With sprObj.ActiveSheet
            ' This inserts an empty row 0 and copies each column header caption into it, so the
            ' captions appear as data above the shifted rows. The column range stops at the last
            ' column holding data.
            .AddRows(0, 1)
            For j = 0 To .GetLastNonEmptyColumn(NonEmptyItemFlag.Data)
                strJepmok = .ColumnHeader.Cells(0, j).Value
                .Cells(0, j).Value = strJepmok
            Next
        End With
    End Sub
#End Region

    Private Function EscapeSqlText(ByVal value As String) As String
        ' This doubles backslashes and single quotes so the value stays inside its quoted SQL
        ' literal. For example, O'K\ becomes O''K\\.
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    '------------------------------------------------------------------------------
    '   함수명 : JinchalRead
    '   개  요 : 의사 코드 불러오기
    '------------------------------------------------------------------------------
    Public Sub JinchalRead(ByVal Ymd As String)
        Dim strSQL As String = ""
        Dim dr As DataTable = Nothing

        Dim JinCode As String
        Dim JinName As String
        Dim prevCode As String = ""

        Me.cmbJinchal.Items.Clear()
        Me.cmbJinchal.Items.Add("00 전  체")
        Try
            ' The query selects doctors active on Ymd: either they have no stop date and started
            ' on or before Ymd, or Ymd falls between their start and stop dates.
            strSQL = " SELECT doctor_code, doctor_myung, doctor_jungji FROM doctor "
            strSQL = strSQL & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & EscapeSqlText(Ymd) & "' ) "
            strSQL = strSQL & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & EscapeSqlText(Ymd) & "' AND doctor_jungji >= '" & EscapeSqlText(Ymd) & "' )) "
            ' Rows are grouped by code with the newest doctor_ymd first. The prevCode check below
            ' keeps only that first row per code, so each code is listed once with its latest
            ' name.
            strSQL = strSQL & " ORDER BY doctor_code ASC, doctor_ymd DESC "
            dr = My_SELECT(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSQL, True)
            ' If the query fails, the combo keeps only the "all" entry, and its selection and
            ' enabled state are left unchanged.
            Exit Sub
        End Try

        If dr.Rows.Count > 0 Then
            For Each row As DataRow In dr.Rows
                JinCode = Trim(row.Item("doctor_code") & "")

                If Trim(prevCode) <> Trim(JinCode) Then
                    JinName = Trim(row.Item("doctor_myung") & "")
                    Me.cmbJinchal.Items.Add(JinCode & " " & JinName)
                    prevCode = Trim(JinCode)
                End If
            Next row
        End If

        dr = Nothing

        Me.cmbJinchal.SelectedIndex = 0
        ' The combo is enabled only when at least one doctor was added beside "all".
        Me.cmbJinchal.Enabled = (Me.cmbJinchal.Items.Count >= 2)
    End Sub

    '------------------------------------------------------------------------------
    '   함수명 : LabBaseNameSeek
    '   개  요 : 검사명을 검색한다.
    '------------------------------------------------------------------------------
    Private Function LabBaseNameSeek(ByVal Inx As String, ByVal Code As String) As String
        Dim strSQL As String = ""
        Dim dr As DataTable = Nothing

        Try
            strSQL = " SELECT lb_myung FROM labbase "
            strSQL = strSQL & " WHERE lb_index = '" & EscapeSqlText(Inx) & "' "
            strSQL = strSQL & " AND lb_code = '" & EscapeSqlText(Code) & "' "
            dr = My_SELECT(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSQL, True)
            Return ""
        End Try

        ' This returns an empty string when nothing matches or the query fails. Otherwise it
        ' returns the trimmed name from the first row, and & "" turns a null value into an empty
        ' string.
        If dr.Rows.Count = 0 Then
            Return ""
        Else
            Return Trim(dr.Rows(0).Item("lb_myung") & "")
        End If
    End Function

End Class
