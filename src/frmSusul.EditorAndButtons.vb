' Backs the progress-note editor of the form and the buttons around it. It does rich-text styling
' of txtProgress, F9 expansion of a typed code into its phrase from the cc table, and filling of
' the hotkey sheets of sprProg, grouped by cc_bunryu. It also shows a centred progress panel,
' builds per-user shortcut buttons and opens other screens and library calls. ProgressCCGubun
' picks the cc group for lookups and lists, and the two progress option buttons change it between
' reloads. FormLoadChk keeps the editor and sheet handlers idle until it is True. lblSelected.Tag
' keeps the key of the chosen progress entry.
Option Explicit On
Imports cspControls
Imports CefSharp
Imports MySql.Data.MySqlClient
Imports FarPoint.Win.Spread.CellType
Imports cspModCommon
Imports cspModComRecord
Imports cspModComSpread

Partial Public Class frmSusul
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements Op.Controller.IOp

    ''' <summary>
    ''' A progAuto of 0 means no entry is chosen: the label is hidden and cleared, Delete is
    ''' disabled and the date picker is unlocked. Any other value shows lblTxt, enables Delete and
    ''' locks the date picker while that entry is chosen.
    ''' </summary>
    Private Sub SelectRemember(ByVal lblTxt As String, ByVal progAuto As Integer)
        If progAuto = 0 Then
            lblSelected.Visible = False
            btnDelete_Prog.Enabled = False
            lblSelected.Text = ""
        Else
            lblSelected.Visible = True
            btnDelete_Prog.Enabled = True
            lblSelected.Text = lblTxt
        End If
        lblSelected.Tag = progAuto
        If progAuto = 0 Then
            dtiYmd.Enabled = True
        Else
            dtiYmd.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The note box is cleared and the list reread only when Delete_Prog reports True, so a failed
    ''' or declined delete leaves the screen as it was.
    ''' </summary>
    Private Sub btnDelete_Prog_Click(sender As Object, e As EventArgs) Handles btnDelete_Prog.Click
        If Me.Delete_Prog = True Then
            txtProgress.Text = ""
            opProgressRead()
        End If
    End Sub

    Private Sub btnCancel_Prog_Click(sender As Object, e As EventArgs) Handles btnCancel_Prog.Click
        ' The editor is cleared first, so the reread list is not shown beside a half-edited note.
        ProgressClear()
        opProgressRead()
    End Sub

    Private Sub btnHotKey_Click(sender As Object, e As EventArgs) Handles btnHotKeyAdd.Click
        ' The trimmed text, with each line feed turned into CRLF, goes with the current cc group
        ' to a class that is created at run time from cspKicho.dll.
        Dim sTemp As String = Replace(Trim(txtProgress.Text), vbLf, vbCrLf)
        DllReflection("cspKicho.dll", "clsKicho").Jung(WSREC, myCon, mUsrR, ProgressCCGubun, sTemp)
    End Sub

    Private Sub txtProgress_KeyDown(sender As Object, e As KeyEventArgs) Handles txtProgress.KeyDown
        ' The Ctrl+V branch writes the clipboard's RTF text back as RTF. Any exception is ignored,
        ' including the one raised when no RTF is on the clipboard. The key is not marked handled,
        ' so the normal paste still runs.
        If e.Control = True And e.KeyCode = Keys.V Then
            Try
                Clipboard.SetText(Clipboard.GetText(TextDataFormat.Rtf), TextDataFormat.Rtf)
            Catch
            End Try
        ElseIf e.KeyCode = Keys.F9 Then
            ' F9 takes the last word left of the caret and, if the cc group has that code, puts
            ' its phrase in place of the word. At position 0 nothing happens.
            Dim cp As Integer = txtProgress.SelectionStart
            If cp > 0 Then
                ' Mid is 1-based, so sLeft holds the first cp characters and sRight holds
                ' everything after the caret.
                Dim sLeft As String = Mid(txtProgress.Text, 1, cp)
                Dim sRight As String = Mid(txtProgress.Text, cp + 1)

                Dim sTemp As String = sLeft

                ' Carriage returns are dropped and line feeds become spaces, so the last token
                ' comes only from the caret's line. For example, "a" + LF + "b 7" gives the tokens
                ' a, b, 7, and "7" is looked up. A caret right after a space gives an empty token,
                ' and the length check below then skips the replacement.
                Dim sTemp1() As String = Split(Replace(Replace(sLeft, vbCr, ""), vbLf, " "), " ")
                Dim mMax As Integer = UBound(sTemp1)
                Dim sLastStr As String = sTemp1(mMax)

                ' nullTrue is True, so a code that is not found returns "" and the text is left
                ' alone, rather than having the word pasted back.
                Dim sCCCode As String = ccSeek(ProgressCCGubun, sLastStr, True)
                If sLastStr.Length > 0 AndAlso sCCCode <> "" Then
                    ' Only the typed code is cut from the left part, and the phrase takes its
                    ' place.
                    sTemp = Mid(sTemp, 1, sTemp.Length - sLastStr.Length)

                    txtProgress.Text = sTemp & sCCCode & sRight

                    ' Puts the caret right after the inserted phrase so typing continues from
                    ' there. It is counted back from the end, as the box may keep a CRLF of the
                    ' phrase as one character.
                    txtProgress.SelectionStart = txtProgress.Text.Length - sRight.Length

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns cc_myung of the first matching row in the given group. A numeric code is first
    ''' padded to eight digits, so "12" is looked up as "00000012". When no row matches, the result
    ''' is "" if nullTrue is set. Otherwise it is the code itself, padded when it was numeric (so
    ''' "12" comes back as "00000012").
    ''' </summary>
    Private Function ccSeek(ByVal ccGubun As String, ByVal CCCode As String, Optional nullTrue As Boolean = False) As String
        Dim sSql As String
        Dim sReturn As String
        Dim myDT As DataTable

        If IsNumeric(CCCode) Then
            CCCode = Format(Val(CCCode), "00000000")
        End If

        sSql = " SELECT cc_myung FROM cc "
        sSql += " WHERE cc_gubun = '" & MySqlHelper.EscapeString(ccGubun & "") & "' "
        sSql += " AND cc_code = '" & MySqlHelper.EscapeString(CCCode & "") & "' "

        myDT = My_SELECT(myCon, sSql, WSREC.DBDir)
        If myDT.Rows.Count = 0 Then
            If nullTrue = True Then
                sReturn = ""
            Else
                sReturn = CCCode
            End If
        Else
            sReturn = Trim(myDT.Rows(0).Item("cc_myung") & "")
        End If

        myDT = Nothing

        Return sReturn
    End Function

    ''' <summary>
    ''' Lists every installed font family and sets the combo text to "돋움" as the starting choice.
    ''' </summary>
    Private Sub ComboSet_FontStyle()
        cmbFontStyle.Items.Clear()
        For Each font As FontFamily In FontFamily.Families
            cmbFontStyle.Items.Add(font.Name)
        Next
        cmbFontStyle.Text = "돋움"
    End Sub

    ''' <summary>
    ''' One handler serves the four style buttons, and each click toggles one style bit on the
    ''' selection. SelectionFont is Nothing when the selection mixes fonts, so the box's own font is
    ''' used then. For example, with Bold+Italic set, Bold clears to Italic alone, and pressing Bold
    ''' again gives Bold+Italic.
    ''' </summary>
    Private Sub btnBold_Click(sender As Object, e As EventArgs) Handles btnBold.Click, btnItalic.Click, btnUnderline.Click, btnStrike.Click
        Dim nowFont As Drawing.Font = txtProgress.SelectionFont
        If nowFont Is Nothing Then nowFont = txtProgress.Font

        Dim aimStyle As FontStyle
        Dim isCheck As Boolean = False
        Select Case sender.Name
            Case btnBold.Name
                aimStyle = FontStyle.Bold
                If nowFont.Bold = True Then isCheck = True
            Case btnItalic.Name
                aimStyle = FontStyle.Italic
                If nowFont.Italic = True Then isCheck = True
            Case btnUnderline.Name
                aimStyle = FontStyle.Underline
                If nowFont.Underline = True Then isCheck = True
            Case btnStrike.Name
                aimStyle = FontStyle.Strikeout
                If nowFont.Strikeout = True Then isCheck = True
        End Select


        If nowFont IsNot Nothing Then
            If isCheck = True Then
                ' And Not removes only the chosen bit, and Or adds it, so the other styles are
                ' kept.
                txtProgress.SelectionFont = New Drawing.Font(nowFont, nowFont.Style And (Not aimStyle))
            Else
                txtProgress.SelectionFont = New Drawing.Font(nowFont, nowFont.Style Or aimStyle)
            End If
        End If
    End Sub

    Private Sub btnTextColor_SelectedColorChanged(sender As Object, e As EventArgs) Handles btnTextColor.SelectedColorChanged
        ' Skipped during form load, so setting the picker's first value does not recolour text.
        If FormLoadChk = False Then Exit Sub
        If TypeOf sender Is DevComponents.DotNetBar.ColorPickerDropDown Then
            txtProgress.SelectionColor = CType(sender, DevComponents.DotNetBar.ColorPickerDropDown).SelectedColor
        End If

    End Sub

    ''' <summary>
    ''' The new font is built from the current family and the chosen size only, so it is created
    ''' with the regular style.
    ''' </summary>
    Private Sub iiFontSize_ValueChanged(sender As Object, e As EventArgs) Handles iiFontSize.ValueChanged
        If FormLoadChk = False Then Exit Sub

        Dim nowFont As Drawing.Font = txtProgress.SelectionFont
        If nowFont Is Nothing Then nowFont = txtProgress.Font

        Dim newFont As New Drawing.Font(nowFont.FontFamily, iiFontSize.Value)
        txtProgress.SelectionFont = newFont
    End Sub

    Private Sub cmbFontStyle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFontStyle.SelectedIndexChanged
        If FormLoadChk = False Then Exit Sub
        If Trim(cmbFontStyle.SelectedItem.ToString) = "" Then
        End If

        ' Constructing a Font from the chosen name can throw, and any error leaves the selection
        ' unchanged.
        Try
            Dim nowFont As Drawing.Font = txtProgress.SelectionFont
            If nowFont Is Nothing Then nowFont = txtProgress.Font

            Dim newFont As New Drawing.Font(cmbFontStyle.SelectedItem.ToString, nowFont.Size)
            txtProgress.SelectionFont = newFont
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the active hotkey sheet from the cc rows of ProgressCCGubun. The first sheet is
    ''' left alone. On the sheet named "진료실별핫키" only the selected doctor's rows are read. Rows are
    ''' ordered by cc_bunryu then cc_code, so each group is contiguous and gets one header row when
    ''' the group changes. For example, records in groups A, A, B give 3 + 2 = 5 rows: header A, A1,
    ''' A2, header B, B1.
    ''' </summary>
    Private Sub ConferCCLoad()
        If sprProg.ActiveSheetIndex = 0 Then Return

        Dim myDT As DataTable
        Dim sSql As String
        Dim sGroup As String = ""

        Dim RowIndex As Integer
        Dim cDoctor As String = cmbDoctor.SelectedValue

        sprProg.ActiveSheet.RowCount = 0

        sSql = $"
            SELECT cc_bunryu, cc_code, cc_etc1, cc_myung FROM cc 
            WHERE cc_gubun = '{ProgressCCGubun}' "
        If sprProg.ActiveSheet.SheetName = "진료실별핫키" Then sSql += " AND cc_jinchal = '" & MySqlHelper.EscapeString(cDoctor & "") & "' "
        sSql += " ORDER BY cc_bunryu, cc_code ASC "

        myDT = My_SELECT(myCon, sSql, WSREC.DBDir)
        If myDT.Rows.Count = 0 Then
            myDT = Nothing
            Exit Sub
        End If

        With sprProg.ActiveSheet
            Dim cnt As Integer = 0
            Dim MaxLoop As Integer = myDT.Rows.Count

            ' The count starts at the number of records and grows by one for each group header
            ' added in the loop.
            .RowCount = myDT.Rows.Count
            ' Finds a column by its Tag text and returns -1 when no column carries that tag.
            Dim iColumn = Function(colName As String) As Integer
                              For ci As Integer = 0 To .ColumnCount - 1
                                  If CStr(.Columns(ci).Tag) = colName Then Return ci
                              Next
                              Return -1
                          End Function

            For Each r As DataRow In myDT.Rows
                Dim ccR As ModComRecord.ccRecord
                ccR = New ModComRecord.ccRecord

                ccR.Bunryu = Trim(r.Item("cc_bunryu") & "")
                ' A blank group is stored as "00" and shown under the header "미등록".
                If Trim(ccR.Bunryu) = "" Then ccR.Bunryu = "00"
                ccR.Code = Trim(r.Item("cc_code") & "")
                ccR.Etc1 = Trim(r.Item("cc_etc1") & "")
                ccR.Myung = Trim(r.Item("cc_myung") & "")

                If sGroup <> ccR.Bunryu Then '그룹찾기

                    Dim GroupName As String = ""
                    ' The header row's cell keeps the first record of its group.
                    .Cells(RowIndex, 1).Tag = ccR

                    If ccR.Bunryu = "00" Then
                        GroupName = "미등록"
                    Else
                        GroupName = modEMRMulri.ktNameSeek("A5", ccR.Bunryu)
                    End If


                    sNode_Create(sprProg.ActiveSheet, RowIndex, 0, ccR.Bunryu, GroupName, My.Resources.plus_Hoon, My.Resources.minus_Hoon, Nothing)

                    ' The header spans every column of the sheet.
                    .AddSpanCell(RowIndex, 0, 1, .ColumnCount)
                    RowIndex += 1
                    .RowCount += 1

                    sGroup = ccR.Bunryu
                End If

                sNode_SubCreate(sprProg.ActiveSheet, RowIndex, 0, ccR.Bunryu, "", Nothing)
                .Cells(RowIndex, 1).Tag = ccR
                .Cells(RowIndex, iColumn("코드")).Value = ccR.Code
                .Cells(RowIndex, iColumn("이름")).Value = ccR.Etc1
                .Cells(RowIndex, iColumn("내용")).Value = ccR.Myung
                .Rows(RowIndex).Height = .GetPreferredRowHeight(RowIndex)
                RowIndex += 1

                cnt += 1
                ' The percentage counts records, not sheet rows; for example, record 1 of 3 gives
                ' Int(33.3) = 33.
                Bar.Value = Int(cnt / MaxLoop * 100)
                Bar.Text = Bar.Value & "%"
            Next
        End With

        myDT = Nothing
    End Sub

    Private Sub sprProg_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprProg.ActiveSheetChanged

        If FormLoadChk = False Then Exit Sub
        ' Each sheet change reloads the newly active sheet.
        ConferCCLoad()

    End Sub

    ''' <summary>
    ''' Centres pnlBar on the form, 25 pixels above the middle, with both coordinates kept at 0 or
    ''' more. Making the form its parent and bringing it to front keeps it above the other controls.
    ''' </summary>
    Private Sub BarDisplay()
        Dim locationX As Integer = CInt((Me.Width / 2) - (pnlBar.Width / 2))
        If locationX < 0 Then locationX = 0
        Dim locationY As Integer = CInt((Me.Height / 2) - (pnlBar.Height / 2) - 25)
        If locationY < 0 Then locationY = 0

        pnlBar.Parent = Me
        pnlBar.Location = New Point(locationX, locationY)
        pnlBar.BringToFront()
        pnlBar.Visible = True
        pnlBar.Refresh()
    End Sub

    Private Sub BarRead(ByVal idx As Integer, ByVal maxidx As Integer, Optional Text As String = "")
        ' The percentage is idx/maxidx; for example, 5 of 20 gives 25.
        Bar.Value = Int(idx / maxidx * 100)
        Bar.Text = Text
        pnlBar.Refresh()
    End Sub

    Private Sub BarHide()
        Bar.Value = 0
        Bar.Text = Nothing
        pnlBar.Visible = False
    End Sub

    Private Sub btnFormShortcuts_Click(sender As Object, e As EventArgs) Handles btnFormShortcuts.Click
        Dim f As New frmFormShortCuts
        f.ShowDialog()
        ' The shortcut bar is rebuilt after the dialog closes, so changes made there show at once.
        Add_ShortCuts()
    End Sub

    Private Sub Add_ShortCuts()
        ' Each button is disposed from the last index down, because disposing a control removes it
        ' from the collection and a forward loop would skip items.
        For i As Integer = Me.pnlShortCuts.Controls.Count - 1 To 0 Step -1
            Me.pnlShortCuts.Controls(i).Dispose()
        Next
        Me.pnlShortCuts.Controls.Clear()

        Dim sSql As String
        Dim myDT As DataTable

        Dim EMRFormList As List(Of String) = New List(Of String)

        sSql = " SELECT euf_mrfcode FROM emrusersform "
        sSql &= " WHERE euf_user = '" & MySqlHelper.EscapeString(mUsrR.ID & "") & "' "

        ' The current user's form codes are read from the emr database. In the next step, only OPS
        ' base-list entries whose code is among them get a button, in bl_etc2 order.
        myDT = My_SELECT(myCon, sSql, "emr")

        If myDT.Rows.Count > 0 Then
            For Each r As DataRow In myDT.Rows
                EMRFormList.Add(Trim(r.Item("euf_mrfcode") & ""))
            Next
        End If

        myDT.Dispose()
        myDT = Nothing

        sSql = " SELECT bl_code, bl_myung, bl_etc1 FROM baselist "
        sSql &= " WHERE bl_gubun = 'OPS' "
        sSql &= " ORDER BY bl_etc2 "
        myDT = My_SELECT(myCon, sSql, WSREC.DBDir)
        If myDT.Rows.Count > 0 Then
            For Each r As DataRow In myDT.Rows
                Dim menuCode As String = r.Item("bl_code")
                Dim menuMyung As String = Trim(r.Item("bl_myung") & "")
                Dim menuEtc1 As String = Trim(r.Item("bl_etc1") & "")
                If EMRFormList.Contains(menuCode) Then
                    ' The button shows bl_etc1, and its Tag holds "code|name" for the click
                    ' handler.
                    Me.Make_ShortCutButton(menuEtc1, menuCode & "|" & menuMyung)
                End If
            Next
        End If
        Me.pnlShortCuts.Refresh()
    End Sub

    ''' <summary>
    ''' Width is the measured text plus 10 pixels, and height is the panel height less 2. Every
    ''' button shares btnEMRForm_Click, which can tell them apart by Tag.
    ''' </summary>
    Private Sub Make_ShortCutButton(ByVal Text As String, ByVal Tag As String)
        Dim newBTN As New Button With {.Text = Text, .Tag = Tag}

        Dim width As Integer = TextRenderer.MeasureText(Text, newBTN.Font).Width + 10
        Dim height As Integer = Me.pnlShortCuts.Height - 2

        newBTN.Size = New Size(width, height)
        newBTN.BackColor = Color.RoyalBlue
        newBTN.ForeColor = Color.White
        newBTN.Margin = New Padding(1)

        pnlShortCuts.Controls.Add(newBTN)
        AddHandler newBTN.Click, AddressOf btnEMRForm_Click
    End Sub

    Private Sub btnSusulYeyak_Click(sender As Object, e As EventArgs) Handles btnSusulYeyak.Click '수술예약

        Dim cls As clsSusul = New clsSusul
        ' The user, the signature settings, the current chart and the doctor are passed to
        ' clsSusul, and the instance is released whichever way the call returns.
        Dim mRet As Boolean = cls.SusulYeyakLoad(mUsrR, EMRSIGN, EMRSignFile, EMRSIGNAUTO, InjukData.Chart, PJinchal)

        If mRet = False Then
            cls = Nothing
            Exit Sub
        End If

        cls = Nothing

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub btn진료실바로가기_Click(sender As Object, e As EventArgs) Handles btn진료실바로가기.Click
        ' Passing Nothing opens the clinic screen with no orders, unlike the order-send path
        ' below.
        JinchalLoad(Nothing)
    End Sub

    Private Sub sprXray_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprXray.ButtonClicked
        With sprXray.ActiveSheet
            ' The button's Tag must be "gdAuto,chAuto,Ymd". A Tag that is not a string, or that
            ' has a different number of parts, does nothing.
            If TypeOf .Cells(e.Row, e.Column).Tag Is String Then

                Dim sData As String() = Split(.Cells(e.Row, e.Column).Tag, ",")
                If sData.Length <> 3 Then Exit Sub

                Dim gdAuto As Integer = Val(sData(0))
                Dim chAuto As Integer = Val(sData(1))

                Dim Ymd As Integer = Val(sData(2))

                ' The first six digits of Ymd (year and month) complete the ch table name, so each
                ' month's rows are read from their own table.
                Dim chDBDir As String = Strings.Left(Ymd, 6)

                Dim sSql As String

                ' Both sides of the join drop rows whose dc flag is '1', so a cancelled record
                ' finds no row.
                sSql = String.Format(" SELECT gd_saup, gd_chart, gd_suname, gd_sex, gd_weibgu, gd_yuhyung, gd_jinchal, gd_ymd, 
                                              ch_sebugubun, ch_jrauto, ch_jyauto, ch_dup1, ch_yscode, ch_myung 
                                              FROM gd05 
                                              INNER JOIN ch{0} 
                                              ON gd_auto = ch_gdauto AND gd_auto = {1} AND gd_dc <> '1'
                                             WHERE ch_auto = {2}                                                            
                                              AND ch_dc <> '1' ", chDBDir, gdAuto, chAuto)

                Dim myDT As DataTable = My_SELECT(myCon, sSql, WSREC.DBDir)

                ' When no row is found, Chart stays empty and the viewer is not called.
                Dim sR As frmGallevelResult.PACSViewerRecord
                sR = New frmGallevelResult.PACSViewerRecord

                If myDT.Rows.Count > 0 Then
                    With myDT.Rows(0)
                        sR.Saup = Trim(.Item("gd_saup") & "")
                        sR.Chart = Trim(.Item("gd_chart") & "")
                        sR.Suname = Trim(.Item("gd_suname") & "")
                        sR.Sex = Trim(.Item("gd_sex") & "")
                        sR.Weibgu = Trim(.Item("gd_weibgu") & "")
                        sR.Yuhyung = Trim(.Item("gd_yuhyung") & "")
                        sR.Jinchal = Trim(.Item("gd_jinchal") & "")
                        sR.Ymd = Ymd
                        sR.Gubun = "05"

                        sR.SebuGubun = Trim(.Item("ch_sebugubun") & "")
                        sR.gdAuto = gdAuto
                        sR.chAuto = chAuto
                        sR.jrAuto = .Item("ch_jrauto")
                        sR.jyAuto = .Item("ch_jyauto")
                        sR.Dup = .Item("ch_dup1")
                        sR.ysCode = Trim(.Item("ch_yscode") & "")
                        sR.ysMyung = Trim(.Item("ch_myung") & "")

                        sR.userID = mUsrR.ID
                    End With
                End If

                If sR.Chart <> "" Then frmGallevelResult.PACSViewerCall(sR)
                myDT.Dispose()
            End If
        End With
    End Sub

    Private Sub btnHyPrint_Click(sender As Object, e As EventArgs) Handles btnHyPrint.Click

        Dim Ymd As String = dtiYmd.Value.ToString("yyyyMMdd")
        Dim cls As clsEMRGallevel = New clsEMRGallevel

        ' The date comes from dtiYmd. An inpatient flag is passed as True when Weibgu is "2",
        ' along with the label "수술".
        cls.HyangJungPrint(myCon, WSREC, WKSREC, Ymd, mUsrR, BasePath, 0, InjukData.Chart, InjukData.Weibgu = "2", "", "수술")

        cls = Nothing

    End Sub

    ''' <summary>
    ''' Both option buttons share this handler. CheckedChanged also fires for the one being
    ''' unchecked, so only the newly checked one carries on, and the lists are reloaded once.
    ''' </summary>
    Private Sub optSusulProgress_CheckedChanged(sender As Object, e As EventArgs) Handles optSusulProgress.CheckedChanged, optGanhoProgress.CheckedChanged
        If FormLoadChk = False Then Exit Sub

        Dim optCheck As RadioCheck = CType(sender, RadioCheck)
        If optCheck.Checked = False Then Exit Sub

        ProgressClear()

        ' The first sheet shows progress entries, and the other sheets show hotkey phrases.
        If sprProg.ActiveSheetIndex = 0 Then
            opProgressRead()
        Else
            ConferCCLoad()
        End If
    End Sub

    Private Sub btnOrder_Click(sender As Object, e As EventArgs) Handles btnOrder.Click
        ' The order panel and gpnlPA are shown or hidden together. On opening, the order list is
        ' loaded for "op" on the dtiYmd date, and the pickup list is refreshed.
        If UserOrderSend1.Visible Then
            UserOrderSend1.Visible = False
            Me.gpnlPA.Visible = False
        Else
            UserOrderSend1.ListLoad("op", Me.dtiYmd.Value.ToString("yyyyMMdd"))

            UserOrderSend1.BringToFront()
            UserOrderSend1.Visible = True
            Me.gpnlPA.BringToFront()
            Me.gpnlPA.Visible = True

            PickupActingListLoad()
        End If

    End Sub

    Private Sub UserOrderSend1_JinryoSendClicked(JYsArr() As JYsModel.JYs) Handles UserOrderSend1.JinryoSendClicked
        ' Nothing is sent without a current chart or with an empty order list.
        If InjukData.Chart = "" Then Return
        If JYsArr.Count <= 0 Then Return

        ' Only after JinchalLoad succeeds is the saved message shown, the order panel cleared and
        ' the pickup list reloaded.
        Dim JKicho = JinchalLoad(JYsArr)
        If JKicho = False Then
            Return
        End If

        Msg("저장되었습니다", MessageBoxButtons.OK, 1, "")
        UserOrderSend1.Clear()
        PickupActingListLoad()

    End Sub

End Class
