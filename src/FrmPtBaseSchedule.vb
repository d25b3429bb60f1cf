' Shows a therapy schedule for one chosen treatment category, an optional treatment kind and one
' date in a FarPoint Spread grid, with printing and Excel export. Load fills the category and
' center combo boxes and sets default dates; a user whose Bu is "04" gets their own center
' preselected. The Start button runs ListLoad, which checks the view permission and the
' selections, then hands the category, kind, center and status codes to PtScheduleDisplay.
' PtScheduleDisplay must accept the category's times through TimesSetting before its ListLoad
' runs. LoadChk stays False until Load ends, so the column-width setting is saved only for changes
' made after that.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports cspModCommon
Imports cspModComSpread

Public Class FrmPtBaseSchedule
    Private mySet As My.MySettings
    ''' <summary>
    ''' Stays False during construction, so setting iiKindWidth in the constructor does not write
    ''' the value straight back to settings.
    ''' </summary>
    Private LoadChk As Boolean

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mySet = New My.MySettings
        ' This raises ValueChanged, but LoadChk is still False at this point, so nothing is saved.
        iiKindWidth.Value = mySet.ptbaseschedule_kindwidth
    End Sub

    Private Structure etcType
        Dim baseEtc As String
        Dim etcName As String
        Dim Count As Long
        Dim operR() As operatorType
    End Structure

    Private Structure operatorType
        Dim Col As Integer
        Dim ptOPERATOR As String
        Dim Count As Long
    End Structure

    Private Sub FrmPtBaseSchedule_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call modComSpread.SpreadSetCursor(Me)
        Me.sprSchedule.Tag = "-f"

        Dim Symd As String
        Dim Eymd As String
        Symd = Format(Date.Now, "yyyyMMdd")
        ' Val turns the yyyyMMdd text into a number, and the "0000-00-00" mask inserts hyphens so
        ' the picker can parse it as a date.
        dtpSymd.Value = Format(Val(Symd), "0000-00-00")
        ' The end date is the start date plus 31 days, formatted back to yyyyMMdd through the same
        ' hyphen mask.
        Eymd = Format(DateAdd("d", 31, Format(Val(Symd), "0000-00-00")), "yyyyMMdd")
        dtpEymd.Value = Format(Val(Eymd), "0000-00-00")
        Call baseComboSet(cmbBase, 0, "", False, False, "")
        Call baseComboSet(cmbCenter, "4", "", False, False, "")

        With mUsrR
            If Trim(.Bu) = "04" Then
                With mUsrR
                    Dim ptCenter As String
                    Dim baseName As String
                    ptCenter = baseValueSeek("3", .ID, "lb_etc2")
                    baseName = baseNameSeek("4", ptCenter)
                    ' An unknown center code is reset to "00", so the combo keeps its empty text.
                    If Trim(baseName) = "" Then ptCenter = "00"
                    ' LSet pads the code to 10 characters, matching the layout that the other
                    ' methods split with Left(…, 10) for the code and Mid(…, 11) for the name.
                    If Trim(ptCenter) <> "00" Then cmbCenter.Text = LSet(ptCenter, 10) & " " & baseName
                End With
            Else
                ' With no centers to choose, the combo is locked; otherwise the first center is
                ' selected.
                If cmbCenter.Items.Count = 0 Then
                    cmbCenter.Enabled = False
                Else
                    cmbCenter.SelectedIndex = 0
                End If
            End If
        End With
        Me.Text = "물리치료스케줄현황[" & mUsrR.ID & "-" & mUsrR.Name & "]"

        ' From here on, changes to iiKindWidth are persisted.
        LoadChk = True
    End Sub

    Private Sub cmbBase_DropDown(sender As Object, e As EventArgs) Handles cmbBase.DropDown
        Call baseComboSet(cmbBase, 0, "", False, True, "")
    End Sub

    Private Sub cmbBaseEtc_DropDown(sender As Object, e As EventArgs) Handles cmbBaseEtc.DropDown
        Dim baseCode As String
        baseCode = Trim(Microsoft.VisualBasic.Left(cmbBase.Text, 10))
        ' The kind list depends on the category code, so it is filled only once a category is
        ' chosen.
        If Trim(baseCode) <> "" Then Call baseComboSet(cmbBaseEtc, 1, baseCode, True, False, "")
    End Sub

    Private Sub SpreadToPrint(Optional prtDiaglog As Boolean = False)
        Dim PrintHeading As String
        Dim PrintFooter As String
        Dim tsCPHead As String
        Dim tsCPFoot As String
        Dim PrintTime As String
        Dim fmtDate As String
        Dim wrkDate As String
        Dim baseName As String
        Dim baseEtcName As String
        Dim wrkCenter As String = ""

        ' The print permission flag must be exactly "1".
        If Trim(mUsrR.aPrint) <> "1" Then
            Msg(mUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf &
                    "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' A value of -1 means the sheet has no data rows, so there is nothing to print.
        If sprSchedule.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then Exit Sub
        ' Only a direct print asks for confirmation; the dialog route lets the user cancel there.
        If prtDiaglog = False Then
            If Msg("출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub
        End If


        PrintTime = Format(Date.Now, "yyyy-MM-dd")
        fmtDate = Format(dtpSymd.Value, "yyyy년 MM월 dd일")
        wrkDate = "치료종류별스케줄현황"
        baseName = Trim(Mid(cmbBase.Text, 11))
        baseEtcName = Trim(Mid(cmbBaseEtc.Text, 11))
        ' The center name is shown only when a center code is present in the first two characters.
        If Trim(Microsoft.VisualBasic.Left(cmbCenter.Text, 2)) <> "" Then wrkCenter = Trim(Mid(cmbCenter.Text, 11))
        ' The label defaults to all; if both option buttons were checked, the later assignment
        ' would win.
        Dim kind As String = "전체"
        If optProcess.Checked Then
            kind = "완료"
        End If
        If optProcess1.Checked Then
            kind = "미완료"
        End If

        With sprSchedule.ActiveSheet.PrintInfo

            .Orientation = PrintOrientation.Landscape
            .ShowBorder = True
            .ShowGrid = True
            .ShowColor = True
            .ShowShadows = False
            .UseMax = True          ' 창 크기에 따라 자동으로 페이지 배정하기
            .Margin.Top = 20
            .Margin.Bottom = 20
            .Margin.Left = 20
            .Margin.Right = 20
            Dim rules As New SmartPrintRulesCollection
            ' Allows scaling from 100% down to 30% in 1% steps, so the sheet fits one page wide
            ' while running up to 1000 pages tall.
            rules.Add(New ScaleRule(ResetOption.All, 1, 0.3, 0.01))
            .SmartPrintRules = rules
            .SmartPrintRules = rules
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000
            .UseSmartPrint = True

            ' Spread header codes: /fn font name, /fz size, /fb bold, /fi italic, /fu underline,
            ' /fk strikeout, and /fs1 or /fs2 save the font for later recall with /f1 or /f2.
            PrintHeading = "/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1"
            PrintFooter = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2"

            tsCPHead = "/c" & PrintHeading & "/f1" & wrkDate & "/n /n "

            ' /l, /c and /r align the following text left, centre and right; /p is the page number
            ' and /pc the page count.
            tsCPFoot = "/l" & PrintFooter & "/f2" & "출력일자 : " & PrintTime & "/c" & "치료일자 : " & fmtDate & "    치료구분 : " & kind & "    치료센터 : " & wrkCenter & "     치료분류 : " & baseName & "     치료종류 : " & baseEtcName & "/r" & "Page: /p/" & "/" & "/pc" & "/n "
            ' The filter line is placed in the header under the title, so every page repeats the
            ' criteria.
            .Header = tsCPHead & tsCPFoot
            .PrintType = PrintType.All
            .ShowPrintDialog = prtDiaglog

        End With
        sprSchedule.PrintSheet(0)
    End Sub

    Private Sub ListLoad()
        Dim Symd As String
        Dim Eymd As String
        Dim baseCode As String
        Dim baseEtc As String
        Dim baseName As String
        Dim baseEtcName As String = ""
        Dim ptCenter As String
        Dim nProcess As Integer

        If Trim(mUsrR.aSelect) <> "1" Then
            Msg(mUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf &
                    "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Symd = Format(dtpSymd.Value, "yyyyMMdd")
        ' Only the start picker is read, so the query always covers a single day.
        Eymd = Symd

        If Trim(Symd) > Trim(Eymd) Then
            Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        baseCode = Trim(Microsoft.VisualBasic.Left(cmbBase.Text, 10))
        baseName = Trim(Mid(cmbBase.Text, 11))
        If Trim(baseCode) = "" Then
            Msg("치료분류를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        baseEtc = Trim(Microsoft.VisualBasic.Left(cmbBaseEtc.Text, 10))
        baseEtcName = Trim(Mid(cmbBaseEtc.Text, 11))
        If Trim(baseEtc) = "" Then
            ' A blank kind is sent as "0000" rather than as an empty code.
            baseEtc = "0000"
        End If
        ' Zero is used when none of optProcess1, optProcess2 or optProcess3 is checked.
        nProcess = 0
        If optProcess1.Checked = True Then
            nProcess = 1
        ElseIf optProcess2.Checked = True Then
            nProcess = 2
        ElseIf optProcess3.Checked = True Then
            nProcess = 3
        End If
        ' Only the first two characters are taken, and a blank value becomes "00", the same value
        ' baseScheduleLoad defaults to.
        ptCenter = Microsoft.VisualBasic.Left(cmbCenter.Text, 2)
        If Trim(ptCenter) = "" Then ptCenter = "00"

        ' The buttons are disabled while loading, so a second query or print cannot start during
        ' the load.
        Call buttonEnabled(False)
        Call baseScheduleLoad(Symd, Eymd, baseCode, baseName, baseEtc, baseEtcName, ptCenter, nProcess)
        Call buttonEnabled(True)
    End Sub

    Private Sub buttonEnabled(nEnabled As Boolean)
        cmdStart.Enabled = nEnabled
        cmdPrint.Enabled = nEnabled
        cmdExcel.Enabled = nEnabled
        cmdPrinter.Enabled = nEnabled
    End Sub

    Private Sub baseScheduleLoad(Symd As String, Eymd As String, Base As String, baseName As String, baseEtc As String, _
                                 etcName As String, Optional ptCenter As String = "00", Optional nProcess As Integer = 0)

        Dim pt As PtScheduleDisplay = New PtScheduleDisplay(Me)
        ' The category's times must be set up before listing; otherwise the load stops after the
        ' message.
        If pt.TimesSetting(Base) = False Then
            Msg(baseName & " 실시시간이 등록되지 않았습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        pt.ListLoad(Symd, Eymd, ptCenter, Base, baseEtc, CStr(nProcess))

    End Sub

    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click
        SaveExcel("치료종류별스케줄현황", sprSchedule, True)
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Call SpreadToPrint(False)
    End Sub

    Private Sub cmdPrinter_Click(sender As Object, e As EventArgs) Handles cmdPrinter.Click
        Call SpreadToPrint(True)
    End Sub


    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        Call ListLoad()
    End Sub

    Private Sub iiKindWidth_ValueChanged(sender As Object, e As EventArgs) Handles iiKindWidth.ValueChanged
        If LoadChk = True Then
            ' Writes the width and saves it immediately, so it is restored the next time the form
            ' is built.
            mySet.ptbaseschedule_kindwidth = iiKindWidth.Value
            mySet.Save()
        End If

    End Sub
End Class
