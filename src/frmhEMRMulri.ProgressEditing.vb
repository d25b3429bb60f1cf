Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports DevComponents.DotNetBar.Controls
Imports CefSharp.WinForms
Imports System.Data.SqlClient
Imports FarPoint.Win.Spread.CellType
Imports cspModCommon.modCommon
Imports cspModels
Imports cspModComRecord
Imports System.Data.Common
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Rendering
Imports cspControls
Imports cspModComSpread
Imports cspLogs
Imports System.Drawing.Printing
Imports System.Net.NetworkInformation

Partial Public Class frmhEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Saves the editor text as this record's progress note for the date in dtpTDBDate. The save
    ''' passes several gates in turn: the department check, a selected chart, non-blank text, the
    ''' optional EMR signature and EMRCertProc. It then inserts a new row when no live note exists
    ''' for the key, or updates the existing one. It ends by calling ProgressRead so the screen
    ''' shows the stored state.
    ''' </summary>
    Private Sub cmdPSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPSave.Click
        Dim Ymd_Renamed As String = ""
        Dim RsCert As DataTable = Nothing
        Dim ProgQuery As String

        ' The department check runs only when WSREC.PassYn is True. When it is False, any
        ' logged-in user can save.
        If WSREC.PassYn = True Then
            If UserBuseo <> "04" Then
                Msg("사용자가 물리치료실인 경우만 등록할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End If

        If Trim(CurrentRecord.Chart) = "" Then
            Msg("환자를 먼저 선택해주세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Both the plain text and the RTF go through SqlStr before being placed inside quoted SQL
        ' literals. Only the plain text is right-trimmed, and the blank test below uses that plain
        ' text, so nothing is saved when the visible text is empty.
        Dim ProgOrg As String = SqlStr(RTrim(Me.txtProgress.Text), 0)
        Dim ProgRtf As String = SqlStr(Me.txtProgress.Rtf, 0)

        If Trim(ProgOrg) = "" Then
            Exit Sub
        End If

        ' Every query in this file writes or filters with gubun "G", so rows with any other
        ' prog_gubun value are never read or changed here.
        Dim ProgGubun As String = "G"

        Dim jubmuQuery As String
        Dim ProgUserName As String
        ' JupYmd fills Ymd_Renamed from the date picker. The same value becomes the prog_ymd key
        ' and is also the date sent with the signature request.
        JupYmd(dtpTDBDate, Ymd_Renamed)

        Dim EMRSignText As String
        EMRSignText = ""


        ' A signature is requested only when Setup240 is "Y" and the first character of Setup232
        ' is "Y", ignoring case. EMRSignAuto is later written into the sign column, so the value
        ' it holds after this block is the one stored. When these settings are off, it keeps
        ' whatever value it already had.
        If UCase(WSREC.Setup240) = "Y" And UCase(Mid(WSREC.Setup232, 1, 1)) = "Y" Then

            Dim CertClass As Object

            ' The login class is loaded at run time and called late-bound, which works because
            ' Option Strict is Off. A missing or mismatched EMRSignRequest therefore shows up only
            ' as a run-time exception at this call.
            CertClass = DllReflection("cspLogin.dll", "clsLogin")

            If CertClass.EMRSignRequest(hmUsrR, Ymd_Renamed, "한방물리치료경과기록", EMRSignText, EMRSignAuto) = False Then

                Msg("사인을 하셔야 저장할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

        End If

        ' EMRCertProc runs whatever the signature settings are. When it returns False, the save
        ' stops here without a message from this method.
        If EMRCertProc(hmUsrR, "저장") = False Then
            Exit Sub
        End If

        ' Looks for a note on the same saup, weibgu, chart, yuhyung, jinchal, date, gubun and etc3
        ' (SebuGubun) that is not cancelled (prog_dc not '1'). Whether a row is found decides
        ' between insert and update.
        jubmuQuery = " SELECT * FROM progressnote "
        jubmuQuery += " WHERE prog_saup = '" & CurrentRecord.Saup & "' "
        jubmuQuery += " AND prog_weibgu = '" & CurrentRecord.Weibgu & "' "
        jubmuQuery += " AND prog_chart = '" & SqlStr(CurrentRecord.Chart, 0) & "' "
        jubmuQuery += " AND prog_yuhyung = '" & CurrentRecord.Yuhyung & "' "
        jubmuQuery += " AND prog_jinchal = '" & CurrentRecord.Jinchal & "' "
        jubmuQuery += " AND prog_ymd = '" & Ymd_Renamed & "' "
        jubmuQuery += " AND prog_gubun = '" & ProgGubun & "' "
        jubmuQuery += " AND prog_etc3 = '" & CurrentRecord.SebuGubun & "' "
        jubmuQuery += " AND prog_dc <> '1' "
        RsCert = My_SELECT(myCon, jubmuQuery, WSREC.DBDir)

        ' When no live note exists, a new row is written. prog_auto is NULL so the database
        ' assigns the key, and prog_dup is fixed at 1, which cmdPDelete filters on. prog_time uses
        ' the client clock, while prog_indate uses the server's now().
        If RsCert.Rows.Count = 0 Then

            '*2019-02-28
            '의사 사인 
            ProgQuery = " REPLACE INTO progressnote( "

            ProgQuery += " prog_auto    , prog_gubun  , prog_saup    , prog_weibgu, prog_chart, "
            ProgQuery += " prog_yuhyung , prog_jinchal, prog_ymd     , prog_dup   , prog_time, "
            ProgQuery += " prog_progress, prog_rtf    , prog_username, prog_etc1  , prog_etc2, "
            ProgQuery += " prog_etc3    , prog_etc4   , prog_etc5    , prog_dc    , prog_indate, "

            '*2019-02-28
            '의사 사인
            ProgQuery += " prog_update  , prog_dcdate , prog_inuser  , prog_upuser, prog_dcuser, "
            ProgQuery += " prog_insign  , prog_upsign , prog_dcsign  , prog_incert, prog_upcert, "
            ProgQuery += " prog_dccert  , prog_etc6   , prog_etc7    , prog_etc8  , prog_etc9  , prog_etc10 "
            ProgQuery += " ) VALUES ( "
            ProgQuery += " NULL, '" & ProgGubun & "', '" & CurrentRecord.Saup & "', '" & CurrentRecord.Weibgu & "', '" & SqlStr(CurrentRecord.Chart, 0) & "', "
            ' prog_time is the client time as HHmmss; for example, 14:05:09 becomes '140509'.
            ProgQuery += " '" & CurrentRecord.Yuhyung & "', '" & CurrentRecord.Jinchal & "', '" & Ymd_Renamed & "', 1, '" & Format(Date.Now, "HHmmss") & "', "
            ProgQuery += " '" & ProgOrg & "', '" & ProgRtf & "', '" & hmUsrR.ID & "', ' ', ' ', "

            ' prog_dc '0' marks the row as live. prog_etc3 receives SebuGubun, which is the same
            ' value the lookup and both delete paths filter on.
            ProgQuery += " '" & CurrentRecord.SebuGubun & "', ' ', ' ' , '0', DATE_FORMAT(now(),'%Y%m%d%H%i%s') , "

            ProgQuery += " ' ', ' ', '" & hmUsrR.ID & "', ' ', ' ', "
            ' Only the insert-sign column gets EMRSignAuto. The update-sign and cancel-sign
            ' columns start as NULL and are filled later by the update and delete paths.
            ProgQuery += " '" & EMRSignAuto & "', Null, Null, ' ', ' ', "
            ProgQuery += " ' ', ' ', ' ', ' ', ' ', ' ')"
            My_EXECUTE(myCon, ProgQuery, WSREC.DBDir)
        Else


            ' Only the first matching row is used. Its prog_auto is kept as a Double and placed
            ' unquoted into the WHERE clause below.
            Dim ProgAuto As Double = RsCert.Rows(0).Item("prog_auto")
            ' The original author in prog_username is not overwritten. It is copied into
            ' prog_etc1, or the current user's ID is used when it is blank, while prog_upuser
            ' records who made this edit.
            ProgUserName = Trim(RsCert.Rows(0).Item("prog_username") & "")
            If Trim(ProgUserName) = "" Then ProgUserName = hmUsrR.ID

            ProgQuery = " UPDATE progressnote SET "
            ProgQuery += " prog_progress = '" & ProgOrg & "', "
            ProgQuery += " prog_rtf = '" & ProgRtf & "', "
            ProgQuery += " prog_etc1 = '" & ProgUserName & "', "
            ' prog_etc2 and prog_update both receive the server time as a 14-digit yyyyMMddHHmmss
            ' string.
            ProgQuery += " prog_etc2 = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "


            ProgQuery += " prog_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
            ProgQuery += " prog_upuser = '" & hmUsrR.ID & "', "
            '*2019-02-28
            '의사 사인 
            ProgQuery += " prog_upsign = '" & EMRSignAuto & "', "
            ProgQuery += " prog_upcert = ' ' "
            ' The row is targeted by its prog_auto. Gubun and etc3 are checked again as additional
            ' conditions.
            ProgQuery += " WHERE prog_auto = " & ProgAuto & " "

            ProgQuery += " AND prog_gubun = '" & ProgGubun & "' "
            ProgQuery += " AND prog_etc3 = '" & CurrentRecord.SebuGubun & "' "
            My_EXECUTE(myCon, ProgQuery, WSREC.DBDir)

        End If

        ' Reloads the record for the same date so the editor and history reflect what was written.
        ProgressRead(CurrentRecord.Saup, CurrentRecord.Weibgu, CurrentRecord.Chart, CurrentRecord.Yuhyung, CurrentRecord.Jinchal, Ymd_Renamed)

    End Sub

    ''' <summary>
    ''' Cancels the current record's note for the picked date by setting prog_dc to '1' and
    ''' recording the cancel time, user and sign, instead of deleting the row. It uses the same
    ''' department, signature and EMRCertProc gates as saving.
    ''' </summary>
    Private Sub cmdPDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPDelete.Click
        Dim ProgQuery As String
        Dim Ymd_Renamed As String
        Dim ProgGubun As String
        Dim EMRSignText As String

        Ymd_Renamed = ""
        EMRSignText = ""

        If WSREC.PassYn = True Then
            If UserBuseo <> "04" Then
                Msg("사용자가 물리치료실인 경우만 삭제할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End If

        ' The editor text is not used in the query. It only serves as a guard, so nothing happens
        ' when the editor is blank.
        Dim ProgOrg As String = SqlStr(RTrim(Me.txtProgress.Text), 0)

        If Trim(ProgOrg) = "" Then
            Exit Sub
        End If

        ProgGubun = "G"

        ' The confirmation comes before the signature prompt, so answering No asks for nothing
        ' further.
        If Msg("해당 기록을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
            Exit Sub
        End If

        JupYmd(dtpTDBDate, Ymd_Renamed)


        If UCase(WSREC.Setup240) = "Y" And UCase(Mid(WSREC.Setup232, 1, 1)) = "Y" Then
            Dim CertClass As Object

            CertClass = DllReflection("cspLogin.dll", "clsLogin")

            If CertClass.EMRSignRequest(hmUsrR, Ymd_Renamed, "한방물리치료경과기록", EMRSignText, EMRSignAuto) = False Then

                Msg("사인을 하셔야 저장할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

        End If

        If EMRCertProc(hmUsrR, "저장") = False Then
            Exit Sub
        End If

        ' Rows are matched by the full key plus prog_dup = 1 rather than by prog_auto, which
        ' covers the rows cmdPSave inserts. There is no prog_dc condition, so matching rows that
        ' are already cancelled also receive new dcdate, dcuser and dcsign values.
        ProgQuery = " UPDATE progressnote SET "
        '해당기록내용을 삭제
        ProgQuery += " prog_dc ='1', "
        ProgQuery += " prog_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
        ProgQuery += " prog_dcuser = '" & hmUsrR.ID & "', "

        ProgQuery += " prog_dcsign = '" & EMRSignAuto & "', "
        ProgQuery += " prog_dccert =' ' "
        ProgQuery += " WHERE prog_gubun = '" & ProgGubun & "' "
        ProgQuery += " AND prog_saup = '" & CurrentRecord.Saup & "' "
        ProgQuery += " AND prog_weibgu = '" & CurrentRecord.Weibgu & "' "
        ProgQuery += " AND prog_chart = '" & SqlStr(CurrentRecord.Chart, 0) & "' "
        ProgQuery += " AND prog_yuhyung = '" & CurrentRecord.Yuhyung & "' "
        ProgQuery += " AND prog_jinchal = '" & CurrentRecord.Jinchal & "' "
        ProgQuery += " AND prog_ymd = '" & Ymd_Renamed & "' "
        ProgQuery += " AND prog_dup = 1 "
        ProgQuery += " AND prog_etc3 = '" & CurrentRecord.SebuGubun & "' "
        My_EXECUTE(myCon, ProgQuery, WSREC.DBDir)


        ' The editor is cleared before ProgressRead reloads the record for the same date.
        Me.txtProgress.Text = ""
        ProgressRead(CurrentRecord.Saup, CurrentRecord.Weibgu, CurrentRecord.Chart, CurrentRecord.Yuhyung, CurrentRecord.Jinchal, Ymd_Renamed)

    End Sub
    ''' <summary>
    ''' Copies an earlier note into the editor. On sheet 0, each note takes two rows: the even row
    ''' holds the date and key, and the odd row below it holds the content. A click on either row is
    ''' therefore mapped to the pair's even index.
    ''' </summary>
    Private Sub sprProgressHistory_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprProgressHistory.CellDoubleClick
        Dim Ymd_Renamed As String = ""
        Dim LeftStr78 As String = ""
        Dim LeftStr9 As String = ""
        Dim Rows As Integer

        ' Appends RTF at the end of the editor. It moves the caret to the end, adds a line break
        ' when the editor already has text, and inserts the RTF as SelectedRtf. It then removes
        ' the last "\par" from the whole document so no extra empty paragraph is left.
        Dim InsertStr As TextAction(Of String) = _
            Sub(tStr)
                Dim temp As String
                With txtProgress
                    .SelectionStart = .TextLength
                    '다음줄로 바로내림
                    If Trim(txtProgress.Text) <> "" Then
                        .AppendText(vbCrLf)
                    End If

                    txtProgress.SelectedRtf = tStr

                    ' Reversing the RTF and replacing the first "rap\" removes only the final
                    ' "\par". For example, "abc\par}" reverses to "}rap\cba", becomes "}cba", and
                    ' reverses back to "abc}".
                    temp = Replace(StrReverse(txtProgress.Rtf), "rap\", "", 1, 1)
                    txtProgress.Rtf = StrReverse(temp)

                End With
            End Sub

        ' Turns plain text into RTF by setting it as the Text of a temporary RichTextBox using the
        ' 돋움 10 font and returning that control's Rtf.
        Dim RtfToText As StringFunc(Of String, String) = _
            Function(Str) As String
                Return (New RichTextBox With {.Font = New Font("돋움", 10), .Text = Str}).Rtf
            End Function

        If e.Row >= 0 Then
            ' For example, a double-click on row 5 gives Rows = 4, and row 4 stays 4. The content
            ' is then read from row Rows + 1.
            If e.Row Mod 2 = 1 Then
                Rows = e.Row - 1
            Else
                Rows = e.Row
            End If

            With Me.sprProgressHistory.ActiveSheet
                Select Case Me.sprProgressHistory.ActiveSheetIndex
                    Case 0
                        JupYmd(dtpTDBDate, Ymd_Renamed)
                        ' Column 2 of the pair's first row holds the date with dashes. Removing
                        ' the dashes lets it be compared with the JupYmd value, and copying from
                        ' the same date as the picker is refused.
                        If Trim(Replace(.Cells(Rows, 2).Value, "-", "")) = Trim(Ymd_Renamed) Then
                            Msg("동일일자의 내역은 반복이 안됩니다.!!", MessageBoxButtons.OK, 1, "")
                            Exit Sub
                        End If

                        ' Column 0 of the content row holds plain text and column 5 holds RTF. The
                        ' RTF is preferred, and the plain text is used when the RTF cell is blank
                        ' or inserting it throws. Nothing is copied when the plain-text cell is
                        ' blank, even if RTF exists.
                        LeftStr78 = Trim(.Cells(Rows + 1, 0).Value)
                        LeftStr9 = Trim(.Cells(Rows + 1, 5).Value)
                        If Trim(LeftStr78) <> "" Then
                            If LeftStr9 <> "" Then
                                Try
                                    InsertStr(LeftStr9)
                                Catch
                                    ' The jump lands inside the Else branch, so a rejected RTF
                                    ' string falls back to appending the plain text on a new line.
                                    GoTo NoInsert
                                End Try
                            Else
NoInsert:
                                If Trim(txtProgress.Text) = "" Then
                                    txtProgress.Text = LeftStr78
                                Else
                                    txtProgress.Text += vbCrLf & LeftStr78

                                End If
                            End If
                        End If


                    ' Sheet 1 keeps one row per entry with plain text in column 1. That text is
                    ' converted to RTF and appended the same way as on sheet 0.
                    Case 1
                        LeftStr78 = Trim(.Cells(e.Row, 1).Value)
                        If Trim(LeftStr78) <> "" Then InsertStr(RtfToText(LeftStr78))

                End Select
            End With
        End If
    End Sub

    ''' <summary>
    ''' When Delete is pressed, cancels the selected note on sheet 0 by its prog_auto, taken from
    ''' column 3 of the pair's first row. It then removes both of the note's rows from the grid.
    ''' </summary>
    Private Sub sprProgressHistory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprProgressHistory.KeyDown
        Dim ProgQuery As String
        Dim Ymd_Renamed As String
        Dim ProgGubun As String
        Dim ProgAuto As Double
        Dim Rows As Integer

        Ymd_Renamed = ""

        ProgGubun = "G"

        With Me.sprProgressHistory.Sheets(0)
            '기록삭제
            If e.KeyCode = Keys.Delete Then
                If WSREC.PassYn = True Then
                    If UserBuseo <> "04" Then
                        Msg("사용자가 물리치료실인 경우만 삭제할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If
                End If
                ' An odd index moves up one row, and an even index above 0 stays as it is. Row 0
                ' leaves Rows at its default of 0, so every case ends on the pair's even row.
                If .ActiveRowIndex Mod 2 = 1 Then
                    Rows = .ActiveRowIndex - 1
                ElseIf .ActiveRowIndex > 0 Then
                    Rows = .ActiveRowIndex
                End If

                Dim LeftStr78 As String = Replace(.Cells(Rows, 2).Value, "-", "")
                ' A non-numeric or empty column 3 gives ProgAuto = 0, and the deletion is then
                ' skipped without a message.
                If IsNumeric(.Cells(Rows, 3).Value) Then
                    ProgAuto = CDec(.Cells(Rows, 3).Value)
                Else
                    ProgAuto = 0
                End If

                If ProgAuto <> 0 Then
                    ' Any answer other than No continues with the deletion.
                    If Msg("기록을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.No Then
                        JupYmd(dtpTDBDate, Ymd_Renamed)

                        Dim EMRSignText As String = ""
                        If UCase(WSREC.Setup240) = "Y" And UCase(Mid(WSREC.Setup232, 1, 1)) = "Y" Then
                            Dim CertClass As Object

                            CertClass = DllReflection("cspLogin.dll", "clsLogin")

                            If CertClass.EMRSignRequest(hmUsrR, Ymd_Renamed, "한방물리치료경과기록", EMRSignText, EMRSignAuto) = False Then

                                Msg("사인을 하셔야 저장할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                                Exit Sub
                            End If

                        End If

                        If EMRCertProc(hmUsrR, "저장") = False Then
                            Exit Sub
                        End If

                        ProgQuery = " UPDATE progressnote SET "
                        '해당기록내용을 삭제
                        ProgQuery += " prog_dc ='1', "
                        ProgQuery += " prog_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                        ProgQuery += " prog_dcuser = '" & hmUsrR.ID & "', "

                        ProgQuery += " prog_dcsign = '" & EMRSignAuto & "', "
                        ProgQuery += " prog_dccert = ' ' "

                        ' Unlike cmdPDelete, this targets exactly one row through prog_auto plus
                        ' gubun.
                        ProgQuery += " WHERE prog_auto = " & ProgAuto & " "
                        ProgQuery += " AND prog_gubun = '" & ProgGubun & "' "

                        My_EXECUTE(myCon, ProgQuery, WSREC.DBDir)

                        ' Removes the pair's two grid rows. The editor is cleared only when the
                        ' cancelled note's date equals the picker date.
                        .RemoveRows(Rows, 2)
                        If Trim(LeftStr78) = Trim(Ymd_Renamed) Then Me.txtProgress.Text = ""
                    End If
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' Builds a tooltip for data cells of HistorySpread. It compares column 2 with column 14, and
    ''' column 4 with column 15, of the hovered row. The tip is shown or suppressed only while sheet
    ''' 0 is active. Cell values are always read from sheet 0.
    ''' </summary>
    Private Sub sprHis_TextTipFetch1(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.TextTipFetchEventArgs) Handles HistorySpread.TextTipFetch
        Dim CurYongbup As String
        Dim IltoStr As String
        Dim HaesuStr As String
        Dim PrevIlto As String
        Dim tipStr As String = ""

        e.View.TextTipAppearance = New TipAppearance(Color.FromArgb(255, 255, 192), Color.Navy, New Font("돋움", 10))

        With Me.HistorySpread.Sheets(0)
            '헤더가 아니고 행이 있을때만

            If Not (e.ColumnHeader Or .GetLastNonEmptyRow(NonEmptyItemFlag.Data) < 0) Then
                CurYongbup = .Cells(e.Row, 2).Text
                IltoStr = .Cells(e.Row, 4).Text
                PrevIlto = .Cells(e.Row, 14).Text
                HaesuStr = .Cells(e.Row, 15).Text

                '일투,해수가 다르면
                If Trim(PrevIlto) <> "" And CurYongbup <> PrevIlto Then
                    tipStr = "♣ 용법 변경 : " & PrevIlto & " → " & CurYongbup
                End If
                ' A column 15 value of "0", or one equal to column 4, adds no line. When both
                ' lines are present, they are joined with CR LF.
                If Trim(HaesuStr) <> "0" And IltoStr <> HaesuStr Then
                    If Trim(tipStr) <> "" Then tipStr += vbCr & vbLf
                    tipStr += "♣ 일투 변경 : " & HaesuStr & " → " & IltoStr
                End If
                If Me.HistorySpread.ActiveSheetIndex = 0 Then

                    ' An empty tip hides the tooltip rather than showing a blank box.
                    If Trim(tipStr) = "" Then
                        e.ShowTip = False
                        Exit Sub
                    Else
                        e.ShowTip = True

                        e.TipText = tipStr

                    End If
                End If
            End If

        End With

    End Sub

    ''' <summary>
    ''' Fills sheet 2 of HistorySpread with the chart's cancelled items (ch_dc '1', ch_gubun '02')
    ''' for one date. It reads them from a monthly table whose name is "hch" followed by the first
    ''' six characters of Ymd.
    ''' </summary>
    Private Sub DCQuery(ByVal Chart As String, ByVal Ymd As String)

        Dim ChQuery As String
        Dim ChRs As DataTable = Nothing

        ' An empty Ymd falls back to the picker date, and an empty Chart falls back to the
        ' txtChartNum text. TableChk is called with the date before the monthly table is queried.
        If Ymd = "" Then Call JupYmd(dtpTDBDate, Ymd)

        TableChk(Ymd)
        If Chart = "" Then Chart = CType(txtChartNum, TextBox).Text

        If Trim(CurrentRecord.birthDay) <> "" Then
            Me.lblJumin.Text = "( " & Format(Val(CurrentRecord.birthDay), "0000-00-00") & " )"
        End If

        Try

            ChQuery = " SELECT * FROM hch" & Microsoft.VisualBasic.Left(Ymd, 6) & " "
            ChQuery += " WHERE ch_saup = '" & CurrentRecord.Saup & "' "
            ChQuery += " AND ch_weibgu = '" & CurrentRecord.Weibgu & "' "
            ChQuery += " AND ch_chart = '" & SqlStr(Chart, 0) & "' "
            ChQuery += " AND ch_yuhyung = '" & CurrentRecord.Yuhyung & "' "
            ChQuery += " AND ch_jinchal = '" & CurrentRecord.Jinchal & "' "
            ChQuery += " AND ch_ymd = '" & Ymd & "' "
            ChQuery += " AND ch_gubun = '02' "
            ChQuery += " AND ch_sebugubun = '" & CurrentRecord.SebuGubun & "' "
            ChQuery += " AND ch_dc = '1' "

            ' Ordering by ch_dup1 and then ch_dup fixes which grid row each item lands on.
            ChQuery += " ORDER BY ch_dup1 ASC, ch_dup ASC "
            ChRs = My_SELECT(myCon, ChQuery, WSREC.DBDir)

            With Me.HistorySpread.Sheets(2)
                ' When no rows are found, the method returns without touching sheet 2. Cells are
                ' written by row index, and nothing here clears the sheet first.
                If ChRs.Rows.Count = 0 Then
                    ChRs = Nothing
                    Exit Sub

                Else
                    For idx As Integer = 0 To ChRs.Rows.Count - 1
                        Dim ChR = ChRs.Rows(idx)
                        Dim ChRec As chRecord = Nothing
                        ChRec.ysCode = Trim(ChR.Item("ch_yscode") & "")
                        ChRec.Yongbup = Trim(ChR.Item("ch_yongbup") & "")
                        ChRec.Myung = Trim(ChR.Item("ch_myung") & "")

                        ChRec.Ilto = Trim(ChR.Item("ch_ilto") & "")
                        ChRec.Haesu = Trim(ChR.Item("ch_haesu") & "")
                        ChRec.Chamgo = Trim(ChR.Item("ch_chamgo") & "")
                        ChRec.Username = Trim(ChR.Item("ch_username") & "")
                        ' Dup1, Auto and jyAuto are copied from the row as they are, without the &
                        ' "" conversion used for the text columns.
                        ChRec.Dup1 = ChR.Item("ch_dup1")
                        ChRec.Auto = ChR.Item("ch_auto")
                        ChRec.jyAuto = ChR.Item("ch_jyauto")
                        ChRec.mCodeGubun = Trim(ChR.Item("ch_mcodegubun") & "")

                        .Cells(idx, 0).Value = ChRec.ysCode
                        .Cells(idx, 1).Value = ChRec.Yongbup
                        .Cells(idx, 2).Value = ChRec.Myung

                        .Cells(idx, 3).Value = ChRec.Ilto
                        .Cells(idx, 4).Value = ChRec.Haesu
                        .Cells(idx, 5).Value = ChRec.Chamgo
                        .Cells(idx, 6).Value = ChRec.Username
                        .Cells(idx, 7).Value = ChRec.Dup1
                        .Cells(idx, 8).Value = ChRec.Auto
                        .Cells(idx, 9).Value = ChRec.jyAuto
                        ' The code-type column picks the colour: "M" and "J" (ignoring case) pass
                        ' themselves, and any other value, including blank, passes "G".
                        Select Case UCase(ChRec.mCodeGubun)
                            Case "M"
                                ColorFont(0, idx, "M", 1)
                            Case "J"
                                ColorFont(0, idx, "J", 1)

                            Case Else
                                ColorFont(0, idx, "G", 1)

                        End Select
                    Next

                End If
            End With

            ChRs = Nothing

        Catch ex As Exception
            ' Exceptions are written to ErrLog2 and not rethrown, so the sheet keeps any rows
            ' already filled.
            ChRs = Nothing
            ErrLog2(ex.ToString, True)
        End Try


    End Sub
    ''' <summary>
    ''' Reloads whichever sheet becomes active: sheet 0 through Chquery, sheet 1 through ChHisQuery,
    ''' and sheet 2 through DCQuery, all for the picker date. Nothing happens until FormLoadChk is
    ''' set and a chart is selected.
    ''' </summary>
    Private Sub sprHis_ActiveSheetChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HistorySpread.ActiveSheetChanged
        Dim Ymd_Renamed As String = ""

        If FormLoadChk = False Then Exit Sub
        If CurrentRecord.Chart = "" Then Exit Sub

        JupYmd(dtpTDBDate, Ymd_Renamed)
        Select Case Me.HistorySpread.ActiveSheetIndex
            Case 0
                Call Chquery(CurrentRecord.Chart, Ymd_Renamed)
            Case 1
                ChHisQuery(False, "", "", 0)
            Case 2
                DCQuery(CurrentRecord.Chart, Ymd_Renamed)
        End Select

    End Sub

End Class
