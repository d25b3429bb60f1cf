' Event handlers and query helpers for the meal-distribution form, which works over the sprFood
' grid, whose rows carry blRecord objects in the Tag of column 0. Filter controls feed ListLoad,
' SikiSelect and Selected_SikiListLoad; print and viewer buttons read the active row or all rows.
' NotBesikCheck sets the shared NotBesikExists flag, which both the Shown prompt and the
' background colour-pulse loop read. Most selection-change handlers check FormLoadChk so that
' control changes during loading neither save settings nor reload the list. SQL is built by string
' concatenation, with each user value passed through SqlText.
Imports System.ComponentModel
Imports miteNo.영양실.Controller
Imports miteNo.영양실.Model
Imports cspModCommon
Imports cspModCommon.CodeUtility
Imports cspModCommon.clsModLoad
Imports cspModCommon.modCommon
Imports DevComponents.DotNetBar

Partial Public Class FrmEMRBesik
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Escapes a value for use inside a single-quoted SQL literal: backslashes are doubled first,
    ''' then single quotes, so a\b'c becomes a\\b''c.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Returns the admission date of the most recent stay that covers Ymd and passes that stay's
    ''' discharge date back through Teymd; both are "" when no stay matches. If the query throws,
    ''' the SQL is logged and "" is returned with Teymd left unchanged.
    ''' </summary>
    Private Function ibwonSeek(ByVal Chart As String, ByVal Ymd As String, Optional ByRef Teymd As String = "") As String
        Dim dt As DataTable = Nothing
        Dim strSQL As String = ""

        Try
            strSQL = " SELECT it_ibymd, it_teymd FROM it "
            strSQL = strSQL & " WHERE it_chart = '" & SqlText(Chart) & "' "
            strSQL = strSQL & " AND it_ibymd <= '" & SqlText(Ymd) & "' "
            ' A blank it_teymd means the stay is still open, so it matches any Ymd on or after
            ' admission. The descending sort makes row 0 the latest matching admission.
            strSQL = strSQL & " AND ( it_teymd = '' OR ( it_teymd <> '' AND it_teymd >= '" & SqlText(Ymd) & "' ) ) "
            strSQL = strSQL & " ORDER BY it_ibymd DESC "
            dt = My_SELECT(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSQL, True)
            Return ""
        End Try

        If dt.Rows.Count = 0 Then
            Ibwonseek = ""
            Teymd = ""
        Else
            Ibwonseek = Trim(dt.Rows(0)("it_ibymd") & "")
            Teymd = Trim(dt.Rows(0)("it_teymd") & "")
        End If
        dt = Nothing
    End Function

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click

        ListLoad(False)

    End Sub

    ''' <summary>
    ''' Saves the font-size choice and reapplies it to the grid, but only after loading so the
    ''' initial combo assignment is not saved back.
    ''' </summary>
    Private Sub cmbFontSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFontSize.SelectedIndexChanged
        If FormLoadChk = True Then
            _besikController.SaveSetting(SettingKind.FontSize)
            _besikController.SetSpreadFont()
        End If
    End Sub

    Private Sub cmbMargin_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMargin.SelectedIndexChanged
        If FormLoadChk = True Then
            _besikController.SaveSetting(SettingKind.BottomMargin)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the diet checklist from the blRecord tags of the visible sheet, and only for the
    ''' 병실별 and 미배식 sheets. Both the main pair (Gubun/Name) and the guardian pair (bGubun/bName) are
    ''' collected, blank names are skipped, and the first name stored for a key wins. Items are
    ''' added in key order, each using its name as both text and value.
    ''' </summary>
    Private Sub SikiSelect()
        Dim sheetname As String = sprFood.ActiveSheet.SheetName
        If sheetname <> "병실별" AndAlso sheetname <> "미배식" Then Exit Sub

        cchkSiki.Items.Clear()
        cchkSiki.SelectedArr = Nothing

        Dim liSikiDickt As New Dictionary(Of String, String)
        With sprFood.ActiveSheet
            For i As Integer = 0 To .RowCount - 1
                If TypeOf .Cells(i, 0).Tag Is blRecord Then
                    Dim bl As blRecord = .Cells(i, 0).Tag

                    If Trim(bl.Name) <> "" Then
                        If liSikiDickt.ContainsKey(bl.Gubun) = False Then
                            liSikiDickt.Add(bl.Gubun, bl.Name)
                        End If
                    End If

                    If Trim(bl.bName) <> "" Then
                        If liSikiDickt.ContainsKey(bl.bGubun) = False Then
                            liSikiDickt.Add(bl.bGubun, bl.bName)
                        End If
                    End If
                End If
            Next
            If liSikiDickt.Count > 0 Then
                For Each dr In liSikiDickt.OrderBy(Function(x) x.Key)
                    cchkSiki.Items.Add(dr.Value, New String() {dr.Value})
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Makes every row visible, then, when at least one diet is checked, hides rows whose 식이 and
    ''' 보호자 cells both fail to match a checked value. With nothing checked, all rows stay visible.
    ''' </summary>
    Private Sub Selected_SikiListLoad()
        Dim sheetname As String = sprFood.ActiveSheet.SheetName
        If sheetname <> "병실별" AndAlso sheetname <> "미배식" Then Exit Sub

        Dim checkedList As String() = cchkSiki.SelectedArr
        With sprFood.ActiveSheet
            If .RowCount > 0 Then
                .Rows(0, .RowCount - 1).Visible = True
                If checkedList.Length > 0 Then
                    For i As Integer = 0 To .RowCount - 1
                        Dim list As String = Trim(.Cells(i, .Columns("식이").Index).Value)
                        Dim suja As String = Trim(.Cells(i, .Columns("보호자").Index).Value)
                        ' The row stays visible if either its own diet or its guardian diet is
                        ' selected.
                        .Rows(i).Visible = checkedList.Contains(list) = True Or checkedList.Contains(suja) = True
                    Next
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Checklist changes reload only after the form has loaded; the clear button below reloads in
    ''' every case.
    ''' </summary>
    Private Sub cchkSiki_Set_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cchkSiki.Set_SelectedIndexChanged
        If FormLoadChk = True Then
            ListLoad(True)
        End If
    End Sub

    Private Sub cchkSiki_Set_ButtonClearClick(sender As Object, e As CancelEventArgs) Handles cchkSiki.Set_ButtonClearClick
        ListLoad(True)
    End Sub

    ''' <summary>
    ''' Opens one 미배식 list window at a time: an open one found by name is restored and focused. A
    ''' new window reloads this list when it closes, through ReloadList.
    ''' </summary>
    Private Sub btn미배식조회_Click(sender As Object, e As EventArgs) Handles btn미배식조회.Click
        Dim frm = Application.OpenForms("frm미배식리스트")
        If frm IsNot Nothing Then
            frm.WindowState = FormWindowState.Normal
            frm.Activate()
            Exit Sub
        End If
        Dim frm2 As New frm미배식리스트(modEMRGallevel.eUsrR)
        frm2.Show()
        AddHandler frm2.FormClosed, AddressOf ReloadList
    End Sub
    ''' <summary>
    ''' Checks the seven days up to yesterday (today excluded) for unserved records, and stores only
    ''' whether any exist in NotBesikExists for the worker loop and the Shown prompt.
    ''' </summary>
    Private Sub NotBesikCheck()
        Dim pDayForAllow As Integer = 7
        Dim ymd = DateTime.Now

        Dim frYmd As String = Format(DateTime.Now.AddDays(-7), "yyyyMMdd")
        Dim toYmd As String = Format(ymd.AddDays(-1), "yyyyMMdd")
        Dim pDetail As Boolean = True
        Dim pSaveFilePath As String = ""
        Dim pFoodReturn As Boolean = False
        Dim result = frm미배식리스트.GetDataTable_notBesik(frYmd, toYmd, pDetail, pSaveFilePath, pFoodReturn)
        If result.Rows.Count > 0 Then
            NotBesikExists = True
        Else
            NotBesikExists = False
        End If
        result.Dispose()
    End Sub

    ''' <summary>
    ''' Runs until the process ends, polling NotBesikExists. While it is set, mInt moves up and down
    ''' each 50 ms tick to pulse the button text colour. While it is clear, the colour goes back to
    ''' black and polling slows to about once a second. Control updates go through BeginInvoke
    ''' because this runs off the UI thread, and are skipped until the form's handle exists.
    ''' </summary>
    Private Sub bgworker_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgworker.DoWork

        Dim mIFlag As Boolean = True
        Dim mInt = 5
        While True
            Threading.Thread.Sleep(50)
            If NotBesikExists = True Then
                If mIFlag = True Then
                    mInt += 1
                    ' Trace: mInt starts at 5, rises to 12, then falls to 6, then rises again. The
                    ' red channel therefore swings between 120 and 240, with green 18–36 and blue
                    ' 6–12, all within the 0–255 range.
                    If mInt = 12 Then
                        mIFlag = False
                    End If
                Else
                    mInt -= 1
                    If mInt = 6 Then
                        mIFlag = True
                    End If
                End If
                Dim clr As Color = Color.FromArgb(mInt * 20, mInt * 3, mInt * 1)
                If Me.IsHandleCreated Then Me.BeginInvoke(New MethodInvoker(Sub() btn미배식조회.TextColor = clr))

            Else
                ' Resetting here makes the next pulse start rising from 5 again.
                mInt = 5
                mIFlag = True
                If Me.IsHandleCreated Then Me.BeginInvoke(New MethodInvoker(Sub() btn미배식조회.TextColor = Color.Black))
                Threading.Thread.Sleep(1000)
            End If
        End While

    End Sub

    ''' <summary>
    ''' Prompts once after the form is first shown; answering Yes runs the same path as clicking the
    ''' 미배식 button.
    ''' </summary>
    Private Sub FrmEMRBesik_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If NotBesikExists = True Then
            Dim mResult As DialogResult = Msg("이전 7일 동안 배식처리가 되지 않은 환자가 존재합니다. 확인하시겠습니까?", MessageBoxButtons.YesNo, 1, "")
            If mResult = Windows.Forms.DialogResult.Yes Then
                btn미배식조회.PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks every ward, shows the all-wards caption and reloads with ListLoad(False).
    ''' </summary>
    Private Sub cmbBs_ButtonCustomClick(sender As Object, e As EventArgs) Handles WardComboBox.ButtonCustomClick
        WardComboBox.CheckAll(True)
        DirectCast(WardComboBox, DevComponents.DotNetBar.Controls.TextBoxDropDown).Text = "【전체조회】"
        ListLoad(False)
    End Sub

    ''' <summary>
    ''' Does the same for the diet checklist but calls ListLoad(True), as the other diet-filter
    ''' handlers do.
    ''' </summary>
    Private Sub cchkSiki_ButtonCustomClick(sender As Object, e As EventArgs) Handles cchkSiki.ButtonCustomClick
        cchkSiki.CheckAll(True)
        DirectCast(cchkSiki, DevComponents.DotNetBar.Controls.TextBoxDropDown).Text = "【전체조회】"
        ListLoad(True)
    End Sub

    ''' <summary>
    ''' Column 2 of the active row is read as the chart number, and the viewer date comes from
    ''' DatePicker rather than from the row.
    ''' </summary>
    Private Sub btnViewer_Click(sender As Object, e As EventArgs) Handles btnViewer.Click

        Dim Chart As String = ""
        Dim strYMD As String = ""

        With sprFood.ActiveSheet

            If .RowCount = 0 Then Exit Sub

            Chart = Trim(.Cells(.ActiveRowIndex, 2).Value)
            strYMD = DatePicker.Value.ToString("yyyyMMdd")

        End With

        cspModCommon.cls열람.EMRViewerLoad(eUsrR, Chart, Nothing, False, Nothing, strYMD, Nothing, "1")
    End Sub

    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        _besikController.dispSetting.Save()
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        _besikController.dispSetting.Reset()
    End Sub

    Private Sub chk출력시합계표시안함_CheckedChanged(sender As Object, e As CheckBoxChangeEventArgs) Handles chk출력시합계표시안함.CheckedChanged
        If FormLoadChk = True Then
            _besikController.SaveSetting(SettingKind.출력시_합계표시X)
        End If
    End Sub

    Private Sub cmbGubun_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGubun.SelectedIndexChanged
        If FormLoadChk = True Then
            ListLoad(True)
        End If
    End Sub

    ''' <summary>
    ''' Builds the label list from all rows. The first character of cmbLabel picks the mode, and
    ''' numeric values outside 0–4 fall back to "0". Rows with an empty Chart are skipped. Mode 1
    ''' keeps rows with a Name and blanks bName. Mode 2 keeps rows with a bName and blanks Name. Any
    ''' other mode keeps both names.
    ''' </summary>
    Private Function GetBlsForPrint() As List(Of blRecord)
        Dim result As New List(Of blRecord)
        With sprFood.ActiveSheet
            Dim LabelPrintFlag = Strings.Left(cmbLabel.Text, 1)
            If Val(LabelPrintFlag) < 0 Or Val(LabelPrintFlag) > 4 Then LabelPrintFlag = "0"

            For i As Integer = 0 To .RowCount - 1
                Dim bl As blRecord = .Cells(i, 0).Tag
                If bl.Chart = "" Then Continue For

                ' Trace for mode "2" with yForm "0", Name "A" and bName "B": Name becomes "" and
                ' then "B", and bName is then blanked, so the label carries "B" in Name only.
                Select Case LabelPrintFlag 'Case 0 : 식이+보호자  Case 1 : 식이  Case 2 : 보호자
                Case "1"
                    If bl.Name = "" Then Continue For
                    bl.bName = ""
                Case "2"
                    If bl.bName = "" Then Continue For
                    bl.Name = ""
                    If LabelSetting.yForm = "0" Then bl.Name = bl.bName
                End Select
                ' Applies to every mode: with yForm "0" the label has a single name field.
                If LabelSetting.yForm = "0" Then bl.bName = ""

                result.Add(bl)
            Next

        End With
        Return result
    End Function

    Private Sub btnLabelPrintBixolon_Click(sender As Object, e As EventArgs) Handles btnLabelPrintBixolon.Click
        Dim Bls As List(Of blRecord) = GetBlsForPrint()
        ' Nothing is sent to the printer when no row qualifies.
        If Bls.Count = 0 Then Exit Sub
        Dim BixSvc As New BixLabelPrintService(Bls)
        ' Printed date is month-day from DatePicker, not the current day.
        BixSvc.Print(mySet.Besik_BixPrinter, LabelSetting.ChartPrint, DatePicker.Value.ToString("MM-dd"), TimeToEat)
    End Sub

    ''' <summary>
    ''' Clears the chart and name search boxes and sets the date back to now; it does not reload the
    ''' list.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        DirectCast(txtChart, TextBox).Text = ""
        DirectCast(txtSuname, TextBox).Text = ""
        DatePicker.Value = DateTime.Now
    End Sub

    ''' <summary>
    ''' Requires an active row with a chart in column 2 and a tag whose Chart is not blank.
    ''' Admission data is read for today's date, not DatePicker's. Patient type comes back through
    ''' Get_YuhyungJinchal's third argument, and the main diagnosis name comes from JooSkNameRead.
    ''' </summary>
    Private Sub cmdMeditong_Click(sender As Object, e As EventArgs) Handles cmdMeditong.Click
        Dim pChart As String = ""
        Dim Yuhyung As String = ""
        Dim pYmd As String = Format(DateTime.Now, "yyyyMMdd")

        Dim bl As New blRecord

        Dim ib As Itch
        Dim jooSkname As String

        With sprFood.ActiveSheet

            If .RowCount = 0 Then Exit Sub
            pChart = Trim(.Cells(.ActiveRowIndex, 2).Value)
            If pChart = "" Then
                Msg("환자를 먼저 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            bl = .Cells(.ActiveRowIndex, 0).Tag
            If Trim(bl.Chart) = "" Then Exit Sub

        End With
        ib = GetIbwonData(pChart, pYmd, "it_fymd, it_ibymd, it_birthday, it_sex, it_jinchal, ch_yuhyung")
        Get_YuhyungJinchal(bl.Chart, ib.yuhyung, Yuhyung)
        jooSkname = JooSkNameRead(bl, ib)

        MediTongNavi.Create(modEMRGallevel.LUsrR).Qpis(bl.Chart, bl.Suname, pYmd, ib.birthDay, bl.Sex, Yuhyung, ib.ibYmd, jooSkname)

    End Sub
    ''' <summary>
    ''' Returns js_etc4 of the first row from GetDataTable_Sk for the inpatient code "1", so that
    ''' function's sort order decides which row is used; the result is "" when there are no rows.
    ''' </summary>
    Private Function JooSkNameRead(blR As blRecord, ibData As Itch) As String
        JooSkNameRead = ""

        Dim dt As DataTable = GetDataTable_Sk(ibData.fymd, blR.Saup, blR.Chart, ibData.yuhyung, "1")
        If dt.Rows.Count > 0 Then JooSkNameRead = dt.Rows(0)("js_etc4")
        dt.Dispose()
    End Function

    ''' <summary>
    ''' Gathers js rows across the monthly tables named js plus yyyyMM. For Weibgu "1", the range
    ''' runs from the admission start (ibymd when Setup42 begins with Y, otherwise fymd) to the
    ''' discharge date. Each missing date falls back to Ymd. Any other Weibgu covers days 01–31 of
    ''' Ymd's month. Months with no table are skipped, and when none exist an empty DataTable is
    ''' returned.
    ''' </summary>
    Public Function GetDataTable_Sk(Ymd As String, Saup As String, Chart As String, Yuhyung As String, Weibgu As String) As DataTable
        Dim FrYmd As String = ""
        Dim ToYmd As String = ""
        Dim sFymd = ""
        Dim sIbymd = ""
        Dim sTeymd = ""
        Dim strSQL As String

        If Ymd = "" Then Ymd = Format(DateTime.Now, "yyyyMMdd")

        If Trim(Weibgu) = "1" Then
            ItRead(Chart, Ymd, sFymd, sIbymd, sTeymd, "1")
            If Strings.UCase(Strings.Left(Trim(WSREC.Setup42), 1)) = "Y" Then
                FrYmd = IIf(sIbymd = "", Ymd, sIbymd)
            Else
                FrYmd = IIf(sFymd = "", Ymd, sFymd)
            End If
            ToYmd = IIf(sTeymd = "", Ymd, sTeymd)
        Else
            FrYmd = Strings.Left(Ymd, 6) & "01"
            ToYmd = Strings.Left(Ymd, 6) & "31"
        End If

        ' Clamps a day that is past the end of its month, so a yyyyMM31 string for a 30-day month
        ' becomes yyyyMM30; CDate would fail on it otherwise.
        FrYmd = IIf(CDbl(Mid(FrYmd, 7, 2)) > DateTime.DaysInMonth(CInt(Mid(FrYmd, 1, 4)), CInt(Mid(FrYmd, 5, 2))), Mid(FrYmd, 1, 6) & DateTime.DaysInMonth(CInt(Mid(FrYmd, 1, 4)), CInt(Mid(FrYmd, 5, 2))), FrYmd)
        ToYmd = IIf(CDbl(Mid(ToYmd, 7, 2)) > DateTime.DaysInMonth(CInt(Mid(ToYmd, 1, 4)), CInt(Mid(ToYmd, 5, 2))), Mid(ToYmd, 1, 6) & DateTime.DaysInMonth(CInt(Mid(ToYmd, 1, 4)), CInt(Mid(ToYmd, 5, 2))), ToYmd)

        ' Val turns the eight-digit string into a number, and the 0000-00-00 format inserts dashes
        ' so CDate can parse it as year-month-day.
        Dim dStart As Date = CDate(Format(Val(FrYmd), "0000-00-00"))
        Dim dEnd As Date = CDate(Format(Val(ToYmd), "0000-00-00"))

        Dim xDate As Date
        xDate = dStart

        Dim Misu As Boolean
        ' Saup indexes WKSREC. The site setting kSetup11 chooses both the table folder (MisDir or
        ' JinryoDir, plus Saup) and the sk/hsk DB suffix.
        Misu = IIf(WKSREC(CInt(Val(Saup))).kSetup11 = "Y", True, False)
        Dim strDir As String = IIf(Misu = True, WSREC.MisDir, WSREC.JinryoDir) & Saup
        Dim strDBPath As String = WSREC.DBDir & "." & IIf(Misu = True, "hsk", "sk")
        Dim strTMP As String
        Dim sqlbase As New System.Text.StringBuilder

        ' Fixed-width yyyyMM strings compare correctly as text, so the loop covers each month from
        ' dStart through dEnd. AddMonths may shift the day, but only the month is compared.
        While Format(xDate, "yyyyMM") <= Format(dEnd, "yyyyMM") '월별반복
            strTMP = "js" & Format(xDate, "yyyyMM")

            If TableExists(strDir, strTMP) = True Then
                ' UNION ALL goes before every SELECT except the first and keeps duplicate rows.
                If sqlbase.ToString <> "" Then sqlbase.AppendLine(" UNION ALL ")

                ' Only the first and last months are cut to the range's days; months in between
                ' use 01–31.
                Dim FrDD = IIf(Format(xDate, "yyyyMM") = Format(dStart, "yyyyMM"), Format(dStart, "dd"), "01")
                Dim ToDD = IIf(Format(xDate, "yyyyMM") = Format(dEnd, "yyyyMM"), Format(dEnd, "dd"), "31")

                sqlbase.AppendLine(" SELECT js_skcode, js_part, js_kwamok, js_symd, js_result, ")
                sqlbase.AppendLine(" js_sanghae, js_specialcode, js_username, js_jinchal, js_dup, ")
                sqlbase.AppendLine(" js_etc1, js_etc2, js_etc3, js_etc4, js_etc5, js_etc6, js_etc7, js_etc8, js_etc9, js_etc10 ")
                sqlbase.AppendLine(" FROM " & strTMP & " ")
                sqlbase.AppendLine(" WHERE js_jrauto >= 0 ")
                sqlbase.AppendLine(" AND js_saup = '" & SqlText(Saup) & "' ")
                sqlbase.AppendLine(" AND js_weibgu = '" & SqlText(Weibgu) & "' ")
                sqlbase.AppendLine(" AND js_chart = '" & SqlText(Chart) & "' ")
                sqlbase.AppendLine(" AND js_yuhyung = '" & SqlText(Yuhyung) & "' ")
                ' js_dd is compared as text; FrDD and ToDD are two-digit, zero-padded values, so
                ' text order matches day order.
                sqlbase.AppendLine(" AND js_dd >= '" & FrDD & "' ")
                sqlbase.AppendLine(" AND js_dd <= '" & ToDD & "' ")
            End If

            xDate = xDate.AddMonths(1)
        End While

        If Trim(sqlbase.ToString) = "" Then
            GetDataTable_Sk = New DataTable
        Else
            strSQL = "SELECT * FROM (" & sqlbase.ToString & ") Tbl "
            ' Orders newest month first, then by date, jinchal and dup within each month.
            strSQL = strSQL & " ORDER BY LEFT(js_symd, 6) DESC, js_symd, js_jinchal, js_dup "

            GetDataTable_Sk = My_SELECT(myCon, strSQL, strDir)
        End If

    End Function

    Private Sub btn환자체크리스트_Click(sender As Object, e As EventArgs) Handles btn환자체크리스트.Click
        Ref.CspEMRNewViewer.PatientInfoListLoad(eUsrR, False, EMRSignAuto)
    End Sub

    ''' <summary>
    ''' Parameterless so it can be attached to FormClosed through relaxed delegate conversion.
    ''' </summary>
    Private Sub ReloadList()
        ListLoad(False)
    End Sub

    Partial Public Class FoodAllDisplay
        Private ReadOnly _sheetView As FarPoint.Win.Spread.SheetView
        Private row As Integer = -1
        Private sRow As Integer    'Disp가 Y이면 Display용 배열의 행번호, N이면 Input용 배열의 행번호 
        Private gubunBackColor As Color

        Public Sub New(ByVal sv As FarPoint.Win.Spread.SheetView)
            Me._sheetView = sv
        End Sub

        ''' <summary>
        ''' Cuts each record's BsCode to a grouping key that depends on the sheet: the first 7
        ''' characters on 병실별 and the first 3 on any sheet other than 식이별, which returns the list
        ''' unchanged. The lambda sets BsCode on each record before returning it.
        ''' </summary>
        Public Function GetBlList(blList As List(Of blRecord)) As List(Of blRecord)
            Dim SheetName = _sheetView.SheetName
            Select Case SheetName
                Case "병실별"
                    Return blList.Select(Function(bl)
                                             bl.BsCode = Strings.Left(bl.BsCode, 7)?.Trim()
                                             Return bl
                                         End Function).ToList
                Case "식이별"
                    Return blList
                Case Else
                    Return blList.Select(Function(bl)
                                             bl.BsCode = Strings.Left(bl.BsCode, 3)?.Trim()
                                             Return bl
                                         End Function).ToList
            End Select
        End Function

    End Class
End Class
