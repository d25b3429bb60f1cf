' Partial form that builds, resets and lays out the data-entry screen and builds the SQL filters
' for its list. The constructor creates four embedded record controls, restores saved control
' sizes and places two hidden panels over existing group boxes. FirstSetting then runs the
' screen's load sequence: date, calendar, shortcuts, clearing, calendar sizing, combo filling and
' list loading. Clearing is layered: AllClear calls InjukClear, which ends in InfoClear, and
' SusulClear, which ends in ProgressClear. opWhere returns WHERE and ORDER BY text by category,
' and TomorrowExists uses it to colour the tomorrow tab. FormLoadChk, set on Load, keeps the radio
' handler from reloading combos during construction.
Imports cspModCommon.modCommon
Imports cspModCommon.modRecord
Imports cspVarSetup.clsVarSetup
Imports miteNo.modEMRYakGuk
Imports FarPoint.Win.Spread
Imports cspModels
Imports cspModComRecord
Imports ComPublic

Imports CefSharp
Imports cspModComSpread.modComSpread
Imports Newtonsoft.Json
Imports cspModels.modelsSusul
Imports ComPublic.clsMemberJudge
Imports VideoGrabberNET
Imports miteNo.Op.Controller


Partial Public Class frmSusul
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements IOp

    Public Property mUsrR As userRecord Implements IOp.mUsrR

    ''' <summary>
    ''' Reads the key from the InjukData record currently loaded; InjukClear sets that record to
    ''' Nothing.
    ''' </summary>
    ReadOnly Property OpAuto As Long Implements IOp.OpAuto
        Get
            Return InjukData.opAuto
        End Get
    End Property


    ''' <summary>
    ''' 컨트롤 등록
    ''' </summary>
    Private Sub UserControlAdd(uCtrl As UserControl, pnl As Control, PublicMainLink As Boolean)
        ' CObj makes this a late-bound call, so the Public_Main member is resolved at run time and
        ' a control without it fails only when the flag is True.
        If PublicMainLink Then CObj(uCtrl).Public_Main = Me
        uCtrl.Dock = DockStyle.Fill
        ' In WinForms a control has one parent, so the later add to pnl moves it out of the form's
        ' collection and it ends up hosted in pnl.
        Controls.Add(uCtrl)
        pnl.Controls.Add(uCtrl)
    End Sub

    Private ReadOnly Property DBName(Saup As String) As String
        Get
            ' A non-numeric code falls back to "01", and Val("01") = 1 picks the WKSREC entry. The
            ' kSetup11 flag chooses between the two directories, and the code is appended: code
            ' "03" gives the chosen directory followed by "03".
            If IsNumeric(Saup) = False Then Saup = "01"
            Return IIf(WKSREC(Val(Saup)).kSetup11 = "Y", WSREC.MisDir, WSREC.JinryoDir) & Saup
        End Get
    End Property

    Sub New()

        EMRSIGN = 0
        EMRSignFile = ""


        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
        SusulTableCreate()

        SpreadSetCursor(Me)
        ' Registers this form as the listener on the shared OpController instance.
        OpController.Instance.SetLisener(Me)

        tabList.SelectedTab = tabiList_All
        '리스트 스프레드 초기화
        sprList.Sheets(0).RowCount = 0

        '수술 약국스프레드 초기화
        sprSk.Sheets(0).RowCount = 0
        '진행내역 스프레드 초기화
        sprProg.ActiveSheetIndex = 0
        ' All three progress sheets start empty; only sheet 0 is emptied again by ProgressClear.
        sprProg.Sheets(0).RowCount = 0
        sprProg.Sheets(1).RowCount = 0
        sprProg.Sheets(2).RowCount = 0

        '기초검사 타이틀 설정
        KichoGumsaHeaderSetting()

        Dim tGanhoBase As String
        ' Keeps the numeric value of the first character as text: "2…" gives "2", while an empty
        ' or non-digit setting gives "0". The inpatient records control gets this value and the
        ' outpatient one a fixed 1.
        tGanhoBase = Val(Microsoft.VisualBasic.Left(WSREC.GanhoGubun, 1))

        frmNurseRecords_We = New ComPublic.frmNurseRecords(1)
        UserControlAdd(frmNurseRecords_We, pnlNurseRecord_We, PublicMainLink:=False)

        frmNurseRecords_Ib = New ComPublic.frmNurseRecords(tGanhoBase)
        UserControlAdd(frmNurseRecords_Ib, pnlNurseRecord_Ib, PublicMainLink:=False)

        frmIOSheet = New ComPublic.frmIOSheet
        UserControlAdd(frmIOSheet, pnlIOSheet, PublicMainLink:=False)

        frmVital = New ComPublic.frmVital()
        UserControlAdd(frmVital, pnlVital, PublicMainLink:=False)

        '----------------------
        Dim oSettings As New My.MySettings
        ' Restores the layout stored in SizeControl_Susul, which btnScreenSave writes and
        ' btnScreenReset clears.
        ControlsSize_Load(Me, oSettings.SizeControl_Susul)

        AddHandler Me.sprProg.ButtonClicked, New EditorNotifyEventHandler(AddressOf sNode_ButtonClickedEvent)
        AddHandler UserSelect1.SpreadGrid.CellDoubleClick, New CellClickEventHandler(AddressOf BaseSpread_CellDoubleClick)

        ' Moves gpnlPA into Panel2 and gives it gbNs's bounds, so when shown it covers that group
        ' box; SusulClear hides it again.
        Panel2.Controls.Add(gpnlPA)
        gpnlPA.Location = gbNs.Location
        gpnlPA.Size = gbNs.Size
        gpnlPA.Visible = False

        ' Same overlay for UserOrderSend1 over gbProgress.
        Panel1.Controls.Add(UserOrderSend1)
        UserOrderSend1.Location = gbProgress.Location
        UserOrderSend1.Size = gbProgress.Size
        UserOrderSend1.Visible = False

        PrevSusulControl1.Visible = False
    End Sub

    Private Sub btnScreenSave_Click(sender As Object, e As EventArgs) Handles btnScreenSave.Click
        Dim oSettings As New My.MySettings
        ' Captures the current control sizes into the setting before saving; the message says they
        ' take effect at the next session.
        ControlsSize_MakeCollection(Me, oSettings.SizeControl_Susul)
        oSettings.Save()
        Msg("화면을 저장하였습니다. 재접속 시 적용됩니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    Private Sub btnScreenReset_Click(sender As Object, e As EventArgs) Handles btnScreenReset.Click
        Dim oSettings As New My.MySettings
        oSettings.SizeControl_Susul = Nothing
        oSettings.Save()
        Msg("화면을 초기화하였습니다. 재접속 시 적용됩니다.", MessageBoxButtons.OK, 1, "")
    End Sub


    Private Sub frmSusul_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Until this runs, opt_M_0_CheckedChanged ignores events, so radio changes made during
        ' construction don't reload the doctor combo.
        FormLoadChk = True
    End Sub

    Friend Sub FirstSetting(Ymd As String)
        ' An eight-digit yyyyMMdd string becomes yyyy-MM-dd. Non-numeric input gives Val = 0 and
        ' "0000-00-00", which fails IsDate and falls back to today.
        Dim t_SuDate As String = Format(Val(Ymd), "0000-00-00")

        If IsDate(t_SuDate) = False Then
            t_SuDate = Format(Date.Now, "yyyy-MM-dd")
        End If

        ' dtiYmd must be set before AllClear and ComboSet, because ProgressClear copies its value
        ' and the doctor combos are filled for that date.
        dtiYmd.Value = CDate(t_SuDate)

        Makecal_Dic(sprCal.Sheets(0), CDate(t_SuDate))
        Add_ShortCuts()

        '기초 클리어
        AllClear()
        '스프레드 크기 조정
        sprCalResize()

        '콤보박스 세팅
        ComboSet()
        ComboSet_FontStyle()

        '데이터그리드 로드
        ListLoad()
    End Sub

    Private Sub AllClear()
        ' Patient fields are cleared before the entry fields; InjukClear also empties every info
        ' sheet through InfoClear.
        InjukClear()
        SusulClear()
        PrevSusulControl1.ClearFields()
    End Sub


    Private Sub InfoClear()
        ' Sheets are addressed by name, so renaming a sheet in the designer would break these
        ' lines.
        sprKichoGumsa.Sheets("기초검사").RowCount = 0
        frmNurseRecords_We.HistoryClear()
        frmNurseRecords_Ib.HistoryClear()
        frmIOSheet.HistoryClear()
        frmVital.HistoryClear()
        sprGumsa.Sheets("검사기록").RowCount = 0
        sprToyak.Sheets("투약_주사기록").RowCount = 0
        sprXray.Sheets("Xray").RowCount = 0

        ' Resets the info tabs to their first pages so the next patient opens on the basic-test
        ' view.
        tabiInfo_Kicho.Visible = True
        tabInfo1.SelectedTab = tabiInfo_Kicho
        tabInfo2.SelectedTab = tabiInfo_Gumsa
    End Sub

    Private Sub ChangedControl(ok As Boolean)

    End Sub

    Private Sub InjukClear()
        txtChart.Text = Nothing
        txtYuhyung.Text = Nothing
        txtSuname.Text = Nothing
        txtSexAge.Text = Nothing
        txtWeibgu.Text = Nothing
        txtBogoja.Text = Nothing
        txtIbymd.Text = Nothing
        txtHD.Text = Nothing
        txtJinchal.Text = Nothing
        txtBscode.Text = Nothing

        sprSk.Sheets(0).RowCount = 0

        ' Drops the loaded record; OpAuto depends on it.
        InjukData = Nothing
        ChangedControl(False)

        InfoClear()
    End Sub

    Private Sub SusulClear()
        optGubun1.Checked = True
        txt_Y_SDate.Text = Nothing
        txt_Y_EDate.Text = Nothing
        dti_M_SDate.Value = Nothing
        dti_M_EDate.Value = Nothing
        dtiSDate.Value = Nothing
        dtiEDate.Value = Nothing
        dti_H_SDate.Value = Nothing
        dti_H_EDate.Value = Nothing

        ' When PJinchal has a value, the doctor combo is preset to it instead of being left blank.
        If PJinchal <> "" Then
            cmbDoctor.SelectedValue = PJinchal
        Else
            cmbDoctor.Text = Nothing
            cmbDoctor.SelectedIndex = -1
        End If

        cmbRoom.Text = Nothing
        cmbRoom.SelectedIndex = -1
        cmbSusulPosition.Text = Nothing
        cmbSusulPosition.SelectedIndex = -1
        txtJindan.Text = Nothing
        txtSusul.Text = Nothing
        txtMemo.Text = Nothing

        UserOrderSend1.Visible = False
        gpnlPA.Visible = False

        ' Once the form has loaded, checking this radio fires the CheckedChanged handler, which
        ' refills cmb_M_Doctor before it is blanked below.
        opt_M_0.Checked = True
        cmb_M_Doctor.Text = Nothing
        cmb_M_Doctor.SelectedIndex = -1
        cmb_M_Anesth.Text = Nothing
        cmb_M_Anesth.SelectedIndex = -1
        txt_M_Memo.Text = Nothing

        txtAsst1.Text = Nothing
        txtAsst2.Text = Nothing
        txtScrub.Text = Nothing
        txtCirc.Text = Nothing
        txtDrains.Text = Nothing
        txtSponge.Text = Nothing
        rbBiosy0.Checked = True
        ProgressClear()
    End Sub

    Private Sub ProgressClear()
        txtName_Prog.Text = Nothing
        sprProg.Sheets(0).RowCount = 0
        ' A new progress entry defaults to the screen's working date and the current time.
        dtiYmd_Prog.Value = dtiYmd.Value
        dtiTime_Prog.Value = Date.Now
        txtProgress.Text = Nothing

        SelectRemember("", 0)
    End Sub

    Private Sub ComboSet()
        ComboSet_List()
        ComboSet_Main()
        machiComboSet()
    End Sub
    Private Sub ComboSet_List()
        ComboSet_Doctor(cmb_S_Doctor, Format(dtiYmd.Value, "yyyyMMdd"), "", True)
        ComboSet_Base(cmb_S_Room, "A", True)
    End Sub
    Private Sub ComboSet_Main()
        ComboSet_Doctor(cmbDoctor, Format(dtiYmd.Value, "yyyyMMdd"), "", False)
        ComboSet_Base(cmbRoom, "A", False)
        ComboSet_Base(cmbSusulPosition, "B", False)
        ComboSet_Base(cmb_M_Anesth, "C", False)

        machiComboSet()
    End Sub

    Private Sub machiComboSet()
        ' Select Case True runs the first option that is checked; if neither radio is checked,
        ' cmb_M_Doctor keeps its items.
        Select Case True
            Case opt_M_0.Checked
                ComboSet_Doctor(cmb_M_Doctor, Format(dtiYmd.Value, "yyyyMMdd"), "09", False)
            Case opt_M_1.Checked
                ComboSet_MachiDoctor(cmb_M_Doctor)
        End Select
    End Sub

    Private Sub opt_M_0_CheckedChanged(sender As Object, e As EventArgs) Handles opt_M_0.CheckedChanged, opt_M_1.CheckedChanged
        If FormLoadChk = False Then Exit Sub
        ' Switching radios raises CheckedChanged on both buttons; only the newly checked one
        ' passes, so the combo reloads once per switch.
        If DirectCast(sender, RadioButton).Checked = False Then Exit Sub

        machiComboSet()
    End Sub

    Private Sub sprCalResize()
        sprCal.SuspendLayout()

        With sprCal.Sheets(0)
            Dim spWidth As Integer = sprCal.Width
            ' Even columns share 55% of the width and odd ones 45%, seven of each. With width 700:
            ' 385\7 = 55 and 315\7 = 45.
            Dim ColWidth01 As Integer = (spWidth * 0.55) \ 7
            Dim ColWidth02 As Integer = (spWidth * 0.45) \ 7
            Dim TotColwidth As Integer
            Dim spLastColWidth As Integer
            Dim RowHeight, TotRowCount, spLastRowHeight As Integer

            For i As Integer = 0 To .ColumnCount - 1
                If i Mod 2 = 0 Then
                    If ColWidth01 > 0 Then
                        .Columns(i).Width = ColWidth01
                    End If
                Else
                    If ColWidth02 > 0 Then
                        .Columns(i).Width = ColWidth02
                    End If
                End If
            Next

            TotColwidth = (ColWidth01 + ColWidth02) * 7
            ' The leftover after the seven column pairs, minus 2, goes to the last column. At
            ' width 700 it is 700 − 700 − 2 = −2, so the last column shrinks from 45 to 43. It is
            ' applied only while the result stays positive.
            spLastColWidth = spWidth - TotColwidth - 2
            If (.Columns(.ColumnCount - 1).Width - spLastColWidth) > 0 Then
                .Columns(.ColumnCount - 1).Width += spLastColWidth
            End If

            RowHeight = sprCal.Height - .ColumnHeader.Rows(0).Height
            ' Six equal rows fill the space below the header, and "/" rounds to Integer. With
            ' height 624 and a 24 header: 600/6 = 100, and the last row then gets 600 − 600 − 2 =
            ' −2, ending at 98.
            TotRowCount = RowHeight / 6
            If RowHeight > 0 And TotRowCount > 0 Then
                For i As Integer = 0 To .RowCount - 1
                    .Rows(i).Height = TotRowCount
                Next
            End If

            spLastRowHeight = TotRowCount * 6
            spLastRowHeight = RowHeight - spLastRowHeight - 2
            If (.Rows(.RowCount - 1).Height - spLastRowHeight) > 0 Then
                .Rows(.RowCount - 1).Height += spLastRowHeight
            End If
        End With

        sprCal.ResumeLayout()
    End Sub
    ''' <summary>
    ''' Returns text starting with AND, meant to follow an existing WHERE clause. It ends in ORDER
    ''' BY, so nothing can be appended after it. Ymd goes straight into the quoted literals and must
    ''' be yyyyMMdd text.
    ''' </summary>
    Friend Function opWhere(Gubun As String, Ymd As String) As String
        Dim rtn = ""

        Select Case True
            ' The Ib/We option adds a weibgu filter; with neither checked, both kinds are
            ' included.
            Case opt_S_Ib.Checked : rtn &= " " & vbNewLine & "AND op_weibgu = '1' "
            Case opt_S_We.Checked : rtn &= " " & vbNewLine & "AND op_weibgu = '2' "
        End Select

        Select Case Gubun
            ' Codes "1" and "2" give the same filter, covering both categories on the op_y date.
            Case "1", "2"
                rtn &= String.Format(vbNewLine & "AND op_gubun IN ('1', '2')" & vbNewLine & _
                                     "AND op_y_symd = '{0}' " & vbNewLine & _
                                     "ORDER BY op_gubun, op_y_stime ",
                                     Ymd)
            Case "3"
                rtn &= String.Format(vbNewLine & "AND op_gubun = '3' " & vbNewLine & _
                                     "AND op_symd = '{0}' " & vbNewLine & _
                                     "ORDER BY op_gubun, op_stime ",
                                     Ymd)
            Case "4"
                rtn &= String.Format(vbNewLine & "AND op_gubun = '4' " & vbNewLine & _
                                     "AND op_h_symd = '{0}' " & vbNewLine & _
                                     "ORDER BY op_gubun, op_h_stime ",
                                     Ymd)
            Case "5"
                ' Code "5" matches a row if any of its three start dates equals Ymd.
                rtn &= String.Format(" " & vbNewLine & "AND op_gubun = '5' " & vbNewLine & _
                                     "AND (op_y_symd = '{0}' " & vbNewLine & _
                                     "        OR op_symd = '{1}' " & vbNewLine & _
                                     "        OR op_h_symd = '{2}' " & vbNewLine & _
                                     ") " & vbNewLine & _
                                     "ORDER BY op_gubun, op_y_stime, op_stime, op_h_stime ",
                                     Ymd, Ymd, Ymd)
            Case "9"
                ' Code "9" finds rows dated after Ymd. The string comparison orders correctly only
                ' because all values are eight-digit yyyyMMdd.
                rtn &= String.Format(vbNewLine & "AND op_gubun IN ('1', '2') " & vbNewLine & _
                                     "AND op_y_symd > '{0}' " & vbNewLine & _
                                     "ORDER BY op_y_symd, op_y_stime, op_gubun ",
                                     Ymd)
            Case Else
                ' Any other code, such as "", applies no category filter and matches any of the
                ' three dates.
                rtn &= String.Format(vbNewLine & "AND (op_y_symd = '{0}' " & vbNewLine & _
                                     "        OR op_symd = '{1}' " & vbNewLine & _
                                     "        OR op_h_symd = '{2}' " & vbNewLine & _
                                     ") " & vbNewLine & _
                                     "ORDER BY op_gubun, op_y_stime, op_stime, op_h_stime ",
                                     Ymd, Ymd, Ymd)
        End Select

        Return rtn
    End Function
    Private Function TomorrowExists() As Boolean
        Dim SQL As String
        Dim dt As DataTable
        Dim rtn As Boolean
        SQL = vbNewLine & "SELECT 1 FROM operation" &
              vbNewLine & "WHERE op_dc <> '1' " & opWhere("9", Date.Now.ToString("yyyyMMdd"))

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        rtn = dt.Rows.Count > 0

        dt.Dispose()

        If rtn Then
            ' Highlights the tab in royal blue with white text when at least one row exists;
            ' otherwise the tab reverts to transparent with black text.
            tabiList_Tomorrow.BackColor = Color.FromArgb(65, 105, 225)
            tabiList_Tomorrow.TextColor = Color.White
            Return rtn
        End If


        tabiList_Tomorrow.BackColor = Color.Transparent
        tabiList_Tomorrow.TextColor = Color.Black
        Return rtn

    End Function
End Class
