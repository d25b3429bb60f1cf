' Loads and presents the form's result grids for one exam date and category. GallevelResult checks
' the user's view right, sets both date ranges, adjusts column and button visibility, then picks a
' loader by Gubun while the search controls stay disabled. FirstSetting fills the patient header,
' chooses the tab and stores Gubun and Jinsu in form fields. The spr_GamsaResult handlers sort by
' 처방일자 while keeping grouped cells blank, open context menus, show tooltips and history, and
' export rows as RTF or as a 참고사항 entry. The month span and the tab-to-space copy option are saved
' to MySettings and SettingsBool.
Imports ComPublic
Imports cspChPrint
Imports cspCalculateStructure
Imports cspControls
Imports cspModCommon
Imports cspModComRecord
Imports cspModComSpread
Imports cspModels
Imports cspModels.Cs2002
Imports cspVarSetup
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpressLib.CheckedComboBoxEditL.Extensions
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports GrapeCity.Win.Spread.InputMan.CellType
Imports System.Data.SqlClient
Imports System.Runtime.Caching
Imports System.Text
Imports System.ComponentModel

Partial Public Class frmGallevelResult
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Returns False without loading anything when the user's aSelect right is not "1" or when
    ''' ChYmdAdd fails. Otherwise it returns True once the chosen loader has finished.
    ''' </summary>
    Public Function GallevelResult(Ymd As String, Gubun As String, Optional ComboAdd As Boolean = False) As Boolean
        If Trim(mUsrR.aSelect) <> "1" Then
            Msg(mUsrR.Name + "님은 `조회`권한이 없습니다.!!" + vbNewLine + vbNewLine + "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        ' This setting is read again on every call, so the lab branch below always follows its
        ' current value.
        cSetup128 = clientSetupRead("0002", "128")

        ' The start date is Ymd moved back by iiSMonth months, clamped to 1..99. A value of 0
        ' becomes one month and 150 becomes 99 months. Both the Gs and BS ranges share this start
        ' date and end on Ymd.
        Dim d As Date = getDate(Ymd, Date.MinValue).AddMonths(-Clamp(iiSMonth.Value, 1, 99))
        dt_Gsymd.Value = d  '웹문의 8-39 보험청구시 리셋팅 때문에 수정
        dt_Geymd.Value = getDate(Ymd, Date.MinValue)

        dt_BSymd.Value = d  '웹문의 8-39 보험청구시 리셋팅 때문에 수정
        dt_BEymd.Value = getDate(Ymd, Date.MinValue)


        Environment_Setting()

        Dim setup110 As String

        setup110 = clientSetupRead("0002", "110")

        ' For Gubun "05", btn_PanDokSend is visible only when WSREC.PandokYn is set and Hanbang is
        ' off. The 검체 column on sheets 0 and 2 shows only when Jaboyn is set and setup 110 is "Y"
        ' in any letter case. Every other Gubun hides the button.
        Select Case Trim(Gubun)
            Case "05"
                Dim Pan As Boolean = WSREC.PandokYn AndAlso Not Hanbang
                Dim pboY As Boolean = WSREC.Jaboyn AndAlso UCase(setup110) = "Y"
                Me.btn_PanDokSend.Visible = Pan

                Me.spr_GamsaResult.Sheets(0).Columns("검체").Visible = pboY
                Me.spr_GamsaResult.Sheets(2).Columns("검체").Visible = pboY
            Case Else
                Me.btn_PanDokSend.Visible = False
        End Select


        ' ChYmdAdd runs only when ComboAdd is set and Gubun is not blank. If it fails, the
        ' function returns before the controls are disabled, so they stay enabled.
        If ComboAdd And Trim(Gubun) <> "" Then
            If ChYmdAdd(ExamInfo.Saup, ExamInfo.Chart, ExamInfo.Yuhyung, Ymd, Gubun) = False Then Return False
        End If

        ' btn_mSearch and chk_His are disabled while the loader runs and are re-enabled
        ' afterwards.
        Call EnabledControls(False)

        Select Case Trim(Gubun)
            Case "03"        'lab
                ' For lab results, setup 128 = "Y" selects the opt_Day view through mSearch. Any
                ' other value selects the opt_List view through LabInterface.
                If UCase(cSetup128) = "Y" Then
                    opt_Day.Checked = True
                    Call mSearch()
                Else
                    opt_List.Checked = True
                    Call LabInterface(Ymd, Gubun, False, "", "")
                End If

            Case "05"
                Call xrayResult(Ymd, Gubun)

            Case "09"
                Call pandokResult(Ymd, Gubun, False, "", "", "")
            ' A blank or unrecognised Gubun falls through to the blood branch. It clears com_Ymd,
            ' rebuilds the blood combo for the chart, then loads bloodList.
            Case Else
                Me.com_Ymd.Text = ""
                Call BloodCombo(ExamInfo.Saup, ExamInfo.Chart)

                Call bloodList(Ymd, False)
        End Select
        Call EnabledControls(True)
        Return True
    End Function
    ''' <summary>
    ''' DoEvents processes pending window messages, so the new enabled state is painted before the
    ''' synchronous load starts.
    ''' </summary>
    Private Sub EnabledControls(bool As Boolean)
        btn_mSearch.Enabled = bool
        chk_His.Enabled = bool
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Gubun is stored in selectedGubun and Jinsu in DoctorTrue, for use by other members of the
    ''' form.
    ''' </summary>
    Friend Sub FirstSetting(Ymd As String, Gubun As String, Jinsu As Boolean)
        Dim myear As String
        Dim imonth As String
        Dim cSex As String

        Dim Swch As String
        Dim bByungsil As String

        selectedGubun = Gubun

        ' The AgeCalculate result is split as sliced here: characters 1-3 give the years and the
        ' rest gives the months. Val drops any padding, so "005" and "07" become 5 and 7.
        Swch = AgeCalculate(ExamInfo.Ymd, Patient.BirthDay)
        myear = Val(Mid(Swch, 1, 3))
        imonth = Val(Mid(Swch, 4))
        cSex = ExamInfo.Sex

        bByungsil = CodeUtility.GetBsCode(ExamInfo.Chart, Now.ToString("yyyyMMdd"), "")

        txt_Chart.Text = ExamInfo.Chart
        txt_SuName.Text = Patient.Suname

        ' Children under 8 also get months shown, for example Sex + "/5세7개월". Older patients show
        ' only years.
        If myear < 8 Then
            txt_age.Text = cSex + "/" + myear + "세" + imonth + "개월"
        Else
            txt_age.Text = cSex + "/" + myear + "세"
        End If

        ' Only the first seven characters of Jumin are shown, with a dash after the sixth,
        ' followed by six asterisks.
        txt_Jumin.Text = Mid(Patient.Jumin, 1, 6) + "-" + Mid(Patient.Jumin, 7, 1) + "******"

        ' txt_Byungsil is written only when a code is found. Otherwise it keeps whatever text it
        ' already had.
        If bByungsil <> "" Then
            txt_Byungsil.Text = CodeUtility.GetBsCodeStr(bByungsil)
        End If

        ' An eight-digit Ymd is formatted as dash-separated year-month-day text before being
        ' assigned.
        dt_STymd.Value = Format(Val(Ymd), "0000-00-00")

        ' Gubun "03", "05", "09" and "" select tabs 0 to 3. Any other value leaves the current tab
        ' unchanged.
        Select Case Gubun
            Case "03"
                Tab_Main.SelectedTabIndex = 0
            Case "05"
                Tab_Main.SelectedTabIndex = 1
            Case "09"
                Tab_Main.SelectedTabIndex = 2
            Case ""
                Tab_Main.SelectedTabIndex = 3

        End Select
        DoctorTrue = Jinsu
    End Sub

    ''' <summary>
    ''' Single quotes in both arguments are doubled before being placed in the SQL text. A row
    ''' matches when mc_jungji is empty or sorts after Ymd as a string, and mc_hmcode is not '97'.
    ''' The first returned row's modality is trimmed and returned, or "" when no row matches.
    ''' </summary>
    Friend Shared Function ModalitySeek(mcCode As String, Ymd As String) As String
        Dim SQL As String
        Dim myData As DataTable

        SQL = "SELECT mc_etc1 AS modality, LEFT(mc_etc2, 2) AS buwi"
        SQL = SQL & vbLf & "FROM mc "
        SQL = SQL & vbLf & "WHERE mc_code = '" & Replace(mcCode & "", "'", "''") & "' "
        SQL = SQL & vbLf & "  AND ( mc_jungji = '' OR mc_jungji > '" & Replace(Ymd & "", "'", "''") & "' ) "
        SQL = SQL & vbLf & "  AND mc_hmcode <> '97' "

        myData = My_SELECT(myCon, SQL, WSREC.DBDir)

        If myData.Rows.Count = 0 Then
            ModalitySeek = ""
        Else
            ModalitySeek = Trim(myData.Rows(0)("Modality") & "")
        End If

        ' The DataTable is disposed after its value has been read.
        myData.Dispose()

    End Function

    ''' <summary>
    ''' Every change is saved at once, so the month span persists across sessions without an
    ''' explicit save.
    ''' </summary>
    Private Sub iiSMonth_ValueChanged(sender As Object, e As EventArgs) Handles iiSMonth.ValueChanged
        Dim s As New My.MySettings
        s.GallevelResult_검색시작개월설정 = iiSMonth.Value
        s.Save()
    End Sub

    ''' <summary>
    ''' Setting iiSMonth here also fires iiSMonth_ValueChanged, which saves the same value back.
    ''' chkCopyTabToSpace writes back only when _isLoaded is set.
    ''' </summary>
    Private Sub mySettingLoad()
        Dim s As New My.MySettings
        iiSMonth.Value = s.GallevelResult_검색시작개월설정
        chkCopyTabToSpace.Checked = SettingsBool.지원실결과리스트_복사TabToSpace
    End Sub

    ''' <summary>
    ''' Left clicks matter only on sheet 0's 처방일자 column. Right clicks open one of two context
    ''' menus, depending on the sheet, the selection state and the HbA1c setting.
    ''' </summary>
    Private Sub spr_GamsaResult_CellClick(sender As Object, e As CellClickEventArgs) Handles spr_GamsaResult.CellClick
        Dim actSheetIdx = spr_GamsaResult.ActiveSheetIndex
        Dim asv = spr_GamsaResult.Sheets(actSheetIdx)

        If e.Button = MouseButtons.Left Then
            If actSheetIdx = 0 Then
                ' With clear False, the lambda walks the column top-down. Each non-blank cell is
                ' copied to its Tag and becomes prevText, and each blank cell below is filled with
                ' prevText. With clear True, any cell whose Tag is blank is emptied again. For
                ' A,"","",B the column becomes A,A,A,B before the sort, and afterwards only the
                ' cells that held A or B keep text.
                Dim modifyLabPart As ClearAction(Of Boolean) = Sub(clear As Boolean)
                                                                   Dim prevText As String = Nothing
                                                                   For i = 0 To asv.RowCount - 1
                                                                       Dim cellText = Trim(asv.Cells(i, e.Column).Value)
                                                                       Dim cellAfterText = Trim(asv.Cells(i, e.Column).Tag)
                                                                       If clear = False OrElse cellAfterText = "" Then
                                                                           If cellText <> "" Then
                                                                               If clear Then
                                                                                   asv.Cells(i, e.Column).Value = Nothing
                                                                               Else
                                                                                   prevText = cellText
                                                                                   asv.Cells(i, e.Column).Tag = cellText
                                                                               End If
                                                                           Else
                                                                               asv.Cells(i, e.Column).Value = prevText
                                                                           End If
                                                                       End If
                                                                   Next

                                                               End Sub
                If e.Column = asv.Columns("처방일자").Index Then
                    modifyLabPart.Invoke(False)
                    ' Filling before the sort makes each row carry its group value while ordering.
                    ' Clearing afterwards restores the blank-below-first display.
                    modComSpread.SpreadSort(spr_GamsaResult, e)
                    modifyLabPart.Invoke(True)
                    Return
                End If
            End If
            Return
        ElseIf e.Button = MouseButtons.Right Then
            ' On sheet 0, the CMSToProgressNote menu opens when cells are block-selected, when
            ' 고혈압당뇨병 is off, or when the row's 검사코드 Tag is not HbA1c per isHBA1C. All other cases
            ' fall to the HbA1c menu branch.
            If actSheetIdx = 0 AndAlso (modComSpread.IsBlockedSpread(spr_GamsaResult, actSheetIdx) OrElse Not (BaseListR.고혈압당뇨병.사용 AndAlso clsCalcModule.isHBA1C(Trim(asv.Cells(e.Row, asv.Columns("검사코드").Index).Tag)))) Then
                If modComSpread.IsBlockedSpread(spr_GamsaResult, spr_GamsaResult.ActiveSheetIndex) Then
                    Dim clipboardTexts = New List(Of String)

                    Dim prevText As String = Nothing
                    For Each rg In asv.GetSelections()
                        For idx = rg.Row To rg.Row + rg.RowCount - 1
                            Dim rtag As modComRecord.gdRecord = asv.Cells(idx, 0).Tag
                            ' A "▣ 검사결과" header line is added whenever a row's record Ymd differs
                            ' from the previous row's. Consecutive rows with the same date
                            ' therefore share one header.
                            If rtag.Ymd <> prevText Then
                                clipboardTexts.Add(String.Format("▣ 검사결과({0:0000-00-00})", Val(rtag.Ymd)))
                            End If
                            prevText = rtag.Ymd

                            Dim labPart = Trim(asv.Cells(idx, asv.Columns("명칭").Index).Value & "")
                            Dim labTest = Trim(asv.Cells(idx, asv.Columns("검사명").Index).Value & "")
                            Dim labResult = Trim(asv.Cells(idx, asv.Columns("결과치").Index).Value & "")
                            Dim backColor = asv.Cells(idx, asv.Columns("코드").Index).BackColor
                            If labPart <> "" OrElse labTest <> "" Then
                                ' Rows whose 코드 cell has this background colour are left out of
                                ' the list.
                                If backColor = Color.FromArgb(255, &HE0, &HC0) Then Continue For
                                ' 검사명 is preferred, and 명칭 is used when 검사명 is blank.
                                Dim text = If(labTest = "", labPart, labTest)
                                clipboardTexts.Add(String.Format(" - {0} : {1}", text, labResult))
                            End If
                        Next
                    Next
                End If
                CMSToProgressNote.Show(Control.MousePosition)
            ElseIf BaseListR.고혈압당뇨병.사용 Then
                ' The test code comes from the 검사코드 Tag on sheet 0 or the 검사종류 value on sheet 1.
                ' Other sheets leave it blank, so no menu opens.
                Dim testCode = ""
                Select Case actSheetIdx
                    Case 0
                        testCode = Trim(asv.Cells(e.Row, asv.Columns("검사코드").Index).Tag)
                    Case 1
                        testCode = Trim(asv.Cells(e.Row, asv.Columns("검사종류").Index).Value)
                End Select
                If Trim(testCode) <> "" AndAlso clsCalcModule.isHBA1C(testCode) Then
                    ' The sheet index stored here tells testToChamgo which sheet layout to read.
                    ctmsTest.Tag = actSheetIdx
                    ctmsTest.Show(Cursor.Position)
                End If
            End If
        End If
    End Sub

    Private Sub tsmi참고사항등록_Click(sender As Object, e As EventArgs) Handles tsmi참고사항등록.Click
        testToChamgo()
    End Sub

    Private Sub testToChamgo()
        Dim tabIdx As Integer = Val(ctmsTest.Tag)
        Dim rowIDX As Long
        Dim colIDX As Long
        Dim LabDate As String
        Dim LabResult As String

        ' On sheet 1 the date comes from the active column's header row 0, and the result from
        ' that cell's Tag. Sheet 0 reads the 검사일자 and 결과치 columns of the active row instead.
        If tabIdx = 1 Then
            Dim asv As SheetView = spr_GamsaResult.Sheets(1)
            rowIDX = asv.ActiveRowIndex
            colIDX = asv.ActiveColumnIndex
            LabDate = Replace(asv.ColumnHeader.Cells(0, colIDX).Value, "-", "")
            LabResult = Trim(asv.Cells(rowIDX, colIDX).Tag)
        Else
            Dim asv As SheetView = spr_GamsaResult.Sheets(0)
            rowIDX = asv.ActiveRowIndex
            colIDX = asv.ActiveColumnIndex
            LabDate = Replace(Trim(asv.Cells(rowIDX, asv.Columns("검사일자").Index).Value), "-", "")
            LabResult = Trim(asv.Cells(rowIDX, asv.Columns("결과치").Index).Tag)
            asv = Nothing
        End If

        If Trim(LabDate) = "" Then
            Msg("검사일자가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        If Trim(LabResult) = "" Then
            Msg("검사결과가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        ' The result is formatted to one decimal place: "7" becomes "7.0" followed by "/" and
        ' LabDate. A non-numeric result becomes "0.0" because Val returns 0.
        Dim contents = Format(Val(LabResult), "#0.0") & "/" & LabDate
        frmChamgo.chamgoInsert("1", "MT057", contents, "", 0)
    End Sub
    ''' <summary>
    ''' When the option is on and one of the four result grids has focus, tabs in copied text are
    ''' replaced with four spaces. Rewriting the clipboard raises this event again, but the new text
    ''' has no tabs, so it does not repeat.
    ''' </summary>
    Private Sub ClipboardMonitor1_ClipboardChanged(sender As Object, e As ClipboardChangedEventArgs) Handles ClipboardMonitor1.ClipboardChanged
        If chkCopyTabToSpace.Checked Then
            If spr_GamsaResult.Focused OrElse spr_BangsaResult.Focused OrElse spr_PanDokResult.Focused OrElse spr_BloodResult.Focused Then
                Dim copiedText = e.DataObject.GetData(DataFormats.Text).ToString
                If copiedText.Contains(ControlChars.Tab) Then
                    Clipboard.SetText(copiedText.Replace(ControlChars.Tab, Space(4)))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The _isLoaded guard keeps changes made while the form is still loading out of the stored
    ''' setting.
    ''' </summary>
    Private Sub chkCopyTabToSpace_CheckedChanged(sender As Object, e As EventArgs) Handles chkCopyTabToSpace.CheckedChanged
        If _isLoaded Then
            SettingsBool.지원실결과리스트_복사TabToSpace = chkCopyTabToSpace.Checked
        End If
    End Sub

    Private Sub btnSaveLayout_Click(sender As Object, e As EventArgs) Handles btnSaveLayout.Click
        SaveLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub btnClearLayout_Click(sender As Object, e As EventArgs) Handles btnClearLayout.Click
        ClearLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub spr_GamsaResult_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles spr_GamsaResult.CellDoubleClick
        ' On a left double-click of a data cell, with 검사실_결과치자동저장X on, history opens. The event is
        ' cancelled so the grid's own double-click handling does not run.
        If e.ColumnHeader = False And e.Button = MouseButtons.Left AndAlso BaseListR.지원실.검사실_결과치자동저장X Then
            LsHistoryLoad()
            e.Cancel = True
        End If

    End Sub
    Private Sub LsHistoryLoad()
        Dim asv As SheetView

        asv = spr_GamsaResult.Sheets(0)

        Dim laChk As Integer = 0
        ' A blank laChk cell leaves the count at 0, which blocks the history from opening.
        If Trim(CellX(asv, asv.ActiveRowIndex, "laChk").Value & "") <> "" Then
            laChk = Trim(CellX(asv, asv.ActiveRowIndex, "laChk").Value & "")
        End If
        Dim values = Trim(CellX(asv, asv.ActiveRowIndex, "laChk").Tag & "")
        Dim laYmd = GetLaYmdFromValues(values)

        ' History opens only for rows marked "○" in 재검여부 that have a positive laChk and a date
        ' taken from the laChk Tag.
        If CellX(asv, asv.ActiveRowIndex, "재검여부").Value = "○" AndAlso laChk > 0 AndAlso laYmd <> "" Then
            FormManager.ShowLsHistory(laYmd, laChk)
        End If
    End Sub

    ''' <summary>
    ''' Returns characters 21-28 of the Tag text. A shorter string yields only what is there, and a
    ''' string under 21 characters yields "".
    ''' </summary>
    Private Function GetLaYmdFromValues(ByVal values As String) As String
        If values = "" Then Return ""

        Return Mid(values, 21, 8)
    End Function

    Private Sub spr_GamsaResult_TextTipFetch(sender As Object, e As TextTipFetchEventArgs) Handles spr_GamsaResult.TextTipFetch
        If spr_GamsaResult.ActiveSheetIndex <> 0 Then Return
        If e.ColumnHeader = True Then Return

        Dim wsp As SheetView = spr_GamsaResult.ActiveSheet

        ' Only the 결과치 and 정상범위 cells on sheet 0 get tooltips, each showing the cell's full value.
        Select Case e.Column
            Case wsp.Columns("결과치").Index, wsp.Columns("정상범위").Index
                e.TipText = wsp.Cells(e.Row, e.Column).Value
                e.ShowTip = True
            Case Else
                e.ShowTip = False
        End Select
    End Sub

    Private Sub 경과기록으로전송ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 경과기록으로전송ToolStripMenuItem.Click
        ' The selected rows are converted to RTF and pushed to _progressNoteSubject along with
        ' Public_Main.
        Dim rtf = GetSelectedTextAsRtf()
        _progressNoteSubject.NotifyWithColor(Public_Main, rtf)
    End Sub

    Private Function GetSelectedTextAsRtf() As String
        Dim asv As SheetView
        asv = spr_GamsaResult.Sheets(0)
        Dim rtfBuilder As New StringBuilder()
        ' The header declares ANSI code page 949 so that Korean text in the RTF body is read
        ' correctly.
        rtfBuilder.AppendLine("{\rtf1\ansi\ansicpg949")

        Dim pickedColors As New List(Of Color)
        ' Colours are numbered in order of first appearance, starting at 1, because colour-table
        ' entry 0 is the default left by the leading ";". For example, a red result gets cf1, then
        ' a black one gets cf2, and a later red result reuses cf1.
        Dim getColorIndex As CharFunc(Of Color, Integer) = Function(c As Color) As Integer
                                                               If pickedColors.Contains(c) = False Then
                                                                   pickedColors.Add(c)
                                                               End If
                                                               Return pickedColors.IndexOf(c) + 1
                                                           End Function
        Dim sb As New Text.StringBuilder
        For i = 0 To asv.RowCount - 1
            ' A row is used only when it is selected in the active column, and then only ranges
            ' that begin at that row are expanded. Each range is therefore written once, from its
            ' first row.
            If asv.IsSelected(i, asv.ActiveColumnIndex) = False Then Continue For
            Dim rangeList = asv.GetSelections()
            For Each rg In rangeList
                If i <> rg.Row Then Continue For
                For idx = rg.Row To rg.Row + rg.RowCount - 1
                    Dim labTest = Trim(asv.Cells(idx, asv.Columns("검사명").Index).Value & "")
                    Dim labResult = Trim(asv.Cells(idx, asv.Columns("결과치").Index).Value & "")
                    Dim labResultForeColor = CellX(asv, idx, "결과치").ForeColor
                    If Not String.IsNullOrEmpty(labTest) Then
                        Dim colorIndex = getColorIndex.Invoke(labResultForeColor)
                        ' The test name is written in the default colour, then "/" and the result
                        ' in its own fore colour. \par ends each line. Rows with an empty 검사명 are
                        ' skipped.
                        sb.AppendFormat("\cf0 {0}/\cf{1} {2}\par ", SqlStr(labTest, 0), colorIndex, SqlStr(labResult, 0))
                    End If
                Next
            Next
        Next

        ' The colour table is written after the body has been collected, because its entries are
        ' only known once every row has been visited.
        rtfBuilder.Append("{\colortbl ;")
        For Each c In pickedColors
            rtfBuilder.AppendFormat("\red{0}\green{1}\blue{2};", c.R, c.G, c.B)
        Next
        rtfBuilder.AppendLine("}")
        rtfBuilder.AppendLine(sb.ToString())
        rtfBuilder.AppendLine("}")
        Return rtfBuilder.ToString().Trim()
    End Function

    Public Sub cmbLabKind_EditValueChanged(sender As Object, e As EventArgs) Handles cmbLabKind.EditValueChanged
        ' The checked values are cached here, so the hover handler can test them without querying
        ' the editor.
        _cmbLabKindList = cmbLabKind.GetValues()
    End Sub

    Private Sub cmbLabKind_MouseHover(sender As Object, e As EventArgs) Handles cmbLabKind.MouseHover
        ' The tooltip lists each checked item followed by a blank line. With nothing checked, the
        ' tooltip is removed.
        If _cmbLabKindList.Count > 0 Then
            Dim tp As New StringBuilder()
            tp.AppendLine()
            For i = 0 To cmbLabKind.Properties.Items.Count - 1
                Dim itm As CheckedListBoxItem = cmbLabKind.Properties.Items(i)
                If itm.CheckState = CheckState.Checked Then
                    tp.AppendLine(String.Format("{0}      ", String.Format("{0}", itm.Value)))
                    tp.AppendLine()
                End If
            Next
            Dim ts As String
            ts = tp.ToString
            Const Title = "◈ ◈ ◈ 검색에 포함된 서브코드 ◈ ◈ ◈"
            Dim st1 = New SuperToolTip
            Dim args = New SuperToolTipSetupArgs()
            args.Title.Text = Title
            args.Contents.Text = tp.ToString

            st1.Setup(args)

            cmbLabKind.SuperTip = st1
        Else
            cmbLabKind.SuperTip = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Value type holding the patient, exam and imaging identifiers of one record, such as Chart,
    ''' Ymd, Gubun, AccessNumber, Modality and bodyPart. Because it is a Structure, each assignment
    ''' copies it.
    ''' </summary>
    Friend Structure PACSViewerRecord
        Public chAuto As Double
        Public gdAuto As Double
        Public jrAuto As Double
        Public jyAuto As Double

        Public Saup As String
        Public Weibgu As String
        Public Chart As String
        Public Yuhyung As String
        Public Jinchal As String
        Public Ymd As String   '년월일
        Public Gubun As String '구분
        Public SebuGubun As String
        Public Dup As Long    '순번
        Public ysCode As String
        Public ysMyung As String
        Public Suname As String
        Public Sex As String
        Public AccessNumber As String
        Public Modality As String
        Public bodyPart As String
        Public userID As String
    End Structure


End Class
