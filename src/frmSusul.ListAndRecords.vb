Imports ComPublic.clsOrderFunction
Imports miteNo.Op.Controller
Imports cspModCommon.clsSpread
Imports cspModCommon.clsString
Imports cspModCommon.modCommon
Imports ComPublic
Imports cspModComSpread.modComSpread
Imports MySql.Data.MySqlClient

Partial Public Class frmSusul
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements IOp

    Private Sub ListLoad()
        ' ListLoad rebuilds the active sheet of sprList from the operation table. It filters by
        ' the DC flag, the doctor and room combos, and a status clause from opWhere chosen by the
        ' selected tab. Each row keeps its full record in the Chart cell's Tag so a double-click
        ' can reopen it.
        Dim sYmd = Format(dtiYmd.Value, "yyyyMMdd")
        Dim sDoctor As String = cmb_S_Doctor.SelectedValue
        Dim sRoom As String = cmb_S_Room.SelectedValue

        Dim sheetName = sprList.ActiveSheet.SheetName
        ' The Remember object is created on the State column before the rows are cleared.
        ' FixRows(True) here pairs with FixRows(False) at the end, so the clear and the refill
        ' happen between the two calls.
        Dim [rem] = New Remember(sprList.ActiveSheet, sprList.ActiveSheet.Columns("State").Index, True)
        [rem].FixRows(True)
        sprList.Sheets(sheetName).RowCount = 0

        ' TomorrowExists runs on every reload, before the query, whichever tab or sheet is active.
        TomorrowExists()

        Dim SQL = " SELECT * FROM operation "
        ' The sheet name picks the DC filter: the "DC리스트" sheet lists only rows with op_dc = '1',
        ' and every other sheet lists all the rest.
        SQL = SQL & " WHERE op_dc " & IIf(sheetName = "DC리스트", " = '1' ", " <> '1' ")

        ' Trim turns a Nothing SelectedValue into an empty string, so a blank or unselected combo
        ' adds no condition and every doctor (or room) is listed.
        If Trim(sDoctor) <> "" Then
            SQL = SQL & " AND op_doctor = '" & MySqlHelper.EscapeString(sDoctor) & "' "
        End If

        If Trim(sRoom) <> "" Then
            SQL = SQL & " AND op_room = '" & MySqlHelper.EscapeString(sRoom) & "' "
        End If

        ' Each tab maps to a status code for opWhere: Yeyak "1", Susul "3", Heal "4", Complete
        ' "5". The Tomorrow tab passes "9" with today's date instead of the picker's date, and any
        ' other tab passes an empty code.
        Select Case tabList.SelectedTab.Name
            Case tabiList_Yeyak.Name : SQL += opWhere("1", sYmd)
            Case tabiList_Susul.Name : SQL += opWhere("3", sYmd)
            Case tabiList_Heal.Name : SQL += opWhere("4", sYmd)
            Case tabiList_Complete.Name : SQL += opWhere("5", sYmd)
            Case tabiList_Tomorrow.Name : SQL += opWhere("9", Date.Now.ToString("yyyyMMdd"))
            Case Else : SQL += opWhere("", sYmd)
        End Select

        Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            With sprList.Sheets(sheetName)
                ' The sheet is sized to exactly the result count up front, so the row index never
                ' runs past the last row.
                .RowCount = dt.Rows.Count
                ' i starts at -1 and is incremented before use, so the first record lands in row
                ' 0.
                Dim i = -1
                For Each dr As DataRow In dt.Rows
                    Dim rec = opReadFromdR(dr)
                    i += 1
                    .Cells(i, .Columns("Chart").Index).Tag = rec

                    .Cells(i, .Columns("State").Index).Value = Get_SusulGubunText(rec.Gubun)
                    .Cells(i, .Columns("State").Index).Tag = rec.Auto
                    .Cells(i, .Columns("구분").Index).Value = rec.Gubun2
                    ' Gubun "1", "2" and "9" show the y_ date and time, and other codes show
                    ' Symd/Stime. Val plus the "0000-00-00" mask puts dashes after the fourth and
                    ' sixth digits of a yyyyMMdd value; an empty value becomes "0000-00-00". A
                    ' time such as "1405" becomes "14:05".
                    Select Case rec.Gubun
                        Case "1", "2", "9"
                            .Cells(i, .Columns("Date").Index).Value = Format(Val(rec.y_Symd), "0000-00-00")
                            .Cells(i, .Columns("Time").Index).Value = (Strings.Left(rec.y_Stime, 2) & ":" & Mid(rec.y_Stime, 3, 2))
                        Case Else
                            .Cells(i, .Columns("Date").Index).Value = Format(Val(rec.Symd), "0000-00-00")
                            .Cells(i, .Columns("Time").Index).Value = (Strings.Left(rec.Stime, 2) & ":" & Mid(rec.Stime, 3, 2))
                    End Select

                    .Cells(i, .Columns("Chart").Index).Value = rec.Chart
                    .Cells(i, .Columns("Name").Index).Value = rec.Suname
                    .Cells(i, .Columns("Sex").Index).Value = rec.Sex & "/" & rec.Age
                    ' Only Weibgu "1" shows 입원; any other value, blank included, shows 외래.
                    .Cells(i, .Columns("O/I").Index).Value = If(rec.Weibgu = "1", "입원", "외래")
                    .Cells(i, .Columns("Op.Dr").Index).Value = rec.DoctorName
                    .Cells(i, .Columns("Diagnosis.N").Index).Value = rec.JindanMyung
                    .Cells(i, .Columns("Op.Name").Index).Value = rec.SusulMyung
                    .Cells(i, .Columns("Anesth").Index).Value = rec.m_Anesthname
                    .Cells(i, .Columns("Memo").Index).Value = rec.Memo

                    ' The State cell is styled by status: "2" gray, "3" red bold, "4" green bold,
                    ' "5" blue bold. Other codes keep the sheet's default look.
                    Select Case rec.Gubun
                        Case "2" : .Cells(i, .Columns("State").Index).ForeColor = Color.Gray
                        Case "3" : .Cells(i, .Columns("State").Index).ForeColor = Color.Red : .Cells(i, .Columns("State").Index).Font = New Font(sprList.Font, FontStyle.Bold)
                        Case "4" : .Cells(i, .Columns("State").Index).ForeColor = Color.Green : .Cells(i, .Columns("State").Index).Font = New Font(sprList.Font, FontStyle.Bold)
                        Case "5" : .Cells(i, .Columns("State").Index).ForeColor = Color.Blue : .Cells(i, .Columns("State").Index).Font = New Font(sprList.Font, FontStyle.Bold)
                    End Select

                    ' The DC사유 column is only filled on the DC sheet.
                    If sheetName = "DC리스트" Then
                        .Cells(i, .Columns("DC사유").Index).Value = rec.DcSayu
                    End If
                Next
            End With
        End If

        ' Disposal also runs when the query returns nothing, which leaves the sheet at zero rows.
        dt.Dispose() : dt = Nothing
        [rem].FixRows(False)
    End Sub

    Private Sub tabList_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tabList.SelectedTabChanged
        ' FormLoadChk keeps this and the other filter handlers from reloading the list before the
        ' form has finished loading.
        If FormLoadChk = False Then Exit Sub
        ListLoad()
    End Sub

    Private Sub sprList_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprList.ActiveSheetChanged
        If FormLoadChk = False Then Exit Sub
        ListLoad()
    End Sub

    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        ' Only column-header clicks act here. A left click sorts, and a right click opens the
        ' column search with the header text from row 0.
        If e.ColumnHeader = False Then Exit Sub
        With sprList.ActiveSheet
            If e.Button = Windows.Forms.MouseButtons.Left Then
                SpreadSort(sprList, e)
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                SprSearchShow(sprList, sprList.ActiveSheetIndex, e.Column, .ColumnHeader.Cells(0, e.Column).Text)
            End If
        End With
    End Sub

    Private Sub sprList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellDoubleClick
        ' Header double-clicks are ignored. The Tag type check skips rows that hold no record. DC
        ' records load only the patient for the picker's date, while other records are reopened by
        ' their Auto key.
        If e.ColumnHeader = True Then Exit Sub
        With sprList.ActiveSheet
            If TypeOf .Cells(e.Row, .Columns("Chart").Index).Tag Is modSusul.operationRecord Then
                Dim rec As operationRecord = .Cells(e.Row, .Columns("Chart").Index).Tag
                If rec.DC = "1" Then
                    InjukLoad(rec.Chart, Format(dtiYmd.Value, "yyyyMMdd"))
                Else
                    SusulRead(Nothing, Nothing, rec.Auto)
                End If
            End If

        End With

    End Sub

    ''' <summary>
    ''' Both the doctor and the room combo reload the list through this one handler.
    ''' </summary>
    Private Sub cmb_S_Doctor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_S_Doctor.SelectedIndexChanged, cmb_S_Room.SelectedIndexChanged
        If FormLoadChk = False Then Exit Sub
        ListLoad()
    End Sub

    Private Sub opt_S_ALL_CheckedChanged(sender As Object, e As EventArgs) Handles opt_S_Ib.CheckedChanged, opt_S_We.CheckedChanged, opt_S_ALL.CheckedChanged
        ' Switching option buttons raises CheckedChanged on the one being cleared as well as the
        ' one being set. The Checked test lets only the newly checked button reload, giving one
        ' reload per switch.
        If FormLoadChk = False Or sender.Checked = False Then Exit Sub
        ListLoad()
    End Sub

    Private Sub txtChart_ButtonCustomClick(sender As Object, e As EventArgs) Handles txtChart.ButtonCustomClick
        ' The search class is loaded by reflection and called late-bound. Jumin is read back after
        ' the call and its first 8 characters are taken as the chart; a blank result ends the
        ' handler.
        Dim clsP As Object = DllReflection("cspSeek.dll", "clsSeek")
        Dim Jumin As String = ""

        clsP.InjukSearch(WSREC, myCon, "통합", Jumin)
        Dim sChart As String = Mid(Jumin, 1, 8)
        If Trim(sChart) = "" Then
            Exit Sub
        Else
            Dim sYmd = Format(dtiYmd.Value, "yyyyMMdd")
            ' The patient is loaded first, then the operation for that chart and date is looked
            ' up.
            InjukLoad(sChart, sYmd)
            SusulRead(sChart, sYmd)
        End If
    End Sub

    ''' <summary>
    ''' A blank chart returns before anything is cleared. Otherwise the form is cleared and
    ''' InjukData is refilled by ijR_Setting before any display step, because InjukDisplay,
    ''' JinchalCheck3, PatientInfoRead and Sk_SpreadDisplay all read from it.
    ''' </summary>
    Private Sub InjukLoad(Chart As String, Ymd As String, Optional opAuto As Integer = 0)
        If Trim(Chart) = "" Then Exit Sub

        AllClear()
        ijR_Setting(Chart, Ymd, InjukData)
        ' opAuto defaults to 0 when no operation record is tied to this load. SusulRead and
        ' InfoSetting pass the record's Auto.
        InjukData.opAuto = opAuto
        InjukDisplay(Ymd)
        JinchalCheck3(InjukData.Jinchal, Ymd, InjukData.Saup, "", "0")
        PatientInfoRead()

        Sk_SpreadDisplay(sprSk.Sheets(0), InjukData.Saup, Ymd, InjukData.Chart, InjukData.Yuhyung, InjukData.Weibgu, InjukData.Jinchal)
    End Sub

    Private Sub InjukDisplay(Ymd As String)
        txtYuhyung.Text = InjukData.Yuhyung
        txtWeibgu.Text = IIf(InjukData.Weibgu = "1", "입원", "외래")
        txtChart.Text = InjukData.Chart
        txtSuname.Text = InjukData.Suname
        txtSexAge.Text = InjukData.Sex & "/" & InjukData.Age

        txtBogoja.Text = InjukData.Bohoja
        txtJinchal.Text = InjukData.Jinchal & " " & jinchalMyungSeek(InjukData.Jinchal, Ymd, "")

        ' The inpatient branch fills the admission fields only when Ibymd formats to a valid date,
        ' so an empty value (which becomes "0000-00-00") leaves them untouched. The day count
        ' includes the admission day: a patient admitted today shows 1 and one admitted yesterday
        ' shows 2.
        If InjukData.Weibgu = "1" Then
            Dim sIbymd = Format(Val(InjukData.Ibymd), "0000-00-00")
            If IsDate(sIbymd) Then
                Dim diff = Date.Now - CDate(sIbymd)
                txtIbymd.Text = sIbymd
                txtHD.Text = diff.Days + 1
                If InjukData.bsCode <> "" Then
                    ' bsCode is split as 3/4/2 characters, so "ABCDEFGHI" shows as "ABC/DEFG/HI".
                    txtBscode.Text = (Strings.Left(InjukData.bsCode, 3) & "/" & Mid(InjukData.bsCode, 4, 4) & "/" & Mid(InjukData.bsCode, 8, 2))
                End If
            End If
            ' Inpatients get the NsIb tab and open on Vital; others get the Kicho tab instead.
            ' Both cases end on the Gumsa tab.
            tabiInfo_NsIb.Visible = True
            tabiInfo_Kicho.Visible = False
            tabInfo1.SelectedTab = tabiInfo_Vital
        Else
            tabiInfo_Kicho.Visible = True
            tabiInfo_NsIb.Visible = False
            tabInfo1.SelectedTab = tabiInfo_Kicho
        End If
        tabInfo2.SelectedTab = tabiInfo_Gumsa
    End Sub


    ''' <summary>
    ''' With Auto &gt; 0 the row is fetched by key; otherwise by chart and date. Gubun 1/2 match on
    ''' the reservation date and gubun 3 on op_symd. Concatenating with "" turns a Nothing chart or
    ''' date into an empty string.
    ''' </summary>
    Private Sub SusulRead(Chart As String, Ymd As String, Optional Auto As Integer = 0)
        Dim SQL As String = " SELECT * FROM operation "
        If Auto > 0 Then
            SQL &= " WHERE op_auto = " & Auto
        Else
            SQL &= " WHERE op_chart = '" & MySqlHelper.EscapeString(Chart & "") & "' "
            SQL &= " AND ("
            SQL &= "       (op_gubun IN ('1', '2') AND op_y_symd = '" & MySqlHelper.EscapeString(Ymd & "") & "') "
            SQL &= "       OR (op_gubun = '3' AND op_symd = '" & MySqlHelper.EscapeString(Ymd & "") & "')"
            SQL &= "     )"
        End If
        SQL &= " AND op_dc <> '1' "
        ' DC rows are excluded in both modes. Only the first row is used, so the latest
        ' reservation time (then op time) wins when several match.
        SQL &= " ORDER BY op_y_stime DESC, op_stime DESC "

        Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count > 0 Then

            Dim rec = opReadFromdR(dt.Rows(0))
            Dim isConv As Boolean = rec.Conv

            ' A record with Conv set shows PrevSusulControl1 and loads the record there after
            ' loading the patient. Any other record fills the edit controls through InfoSetting,
            ' which loads the patient itself.
            PrevSusulControl1.Visible = isConv

            If isConv Then
                InjukLoad(rec.Chart, rec.Ymd, rec.Auto)
                PrevSusulControl1.ListLoad(rec)
            Else
                InfoSetting(rec)
            End If

            ' This runs after either branch, so InjukData always ends pointing at the record just
            ' read.
            InjukData.opAuto = rec.Auto
        End If

        dt.Dispose() : dt = Nothing
    End Sub
    Private Sub InfoSetting(opR As operationRecord)
        ' InjukLoad comes first because it clears the form. Setting the fields below before it
        ' would have them wiped. The record's Bohoja then overrides the value InjukDisplay showed.
        InjukLoad(opR.Chart, opR.Ymd, opR.Auto)

        txtBogoja.Text = opR.Bohoja

        ' A Gubun outside "1"–"5" leaves the option buttons as they were.
        Select Case opR.Gubun
            Case "1" : optGubun1.Checked = True
            Case "2" : optGubun2.Checked = True
            Case "3" : optGubun3.Checked = True
            Case "4" : optGubun4.Checked = True
            Case "5" : optGubun5.Checked = True
        End Select

        ' A date equal to Nothing (the type's default) is skipped, so an unset time leaves its
        ' control unchanged.
        If opR.y_sDt <> Nothing Then
            txt_Y_SDate.Text = Format(opR.y_sDt, "yyyy-MM-dd (HH:mm)")
        End If
        If opR.y_eDt <> Nothing Then
            txt_Y_EDate.Text = Format(opR.y_eDt, "yyyy-MM-dd (HH:mm)")
        End If

        If opR.sDt <> Nothing Then dtiSDate.Value = opR.sDt
        If opR.eDt <> Nothing Then dtiEDate.Value = opR.eDt

        If opR.m_sDt <> Nothing Then dti_M_SDate.Value = opR.m_sDt
        If opR.m_eDt <> Nothing Then dti_M_EDate.Text = opR.m_eDt
        If opR.h_sDt <> Nothing Then dti_H_SDate.Value = opR.h_sDt
        If opR.h_eDt <> Nothing Then dti_H_EDate.Text = opR.h_eDt

        cmbDoctor.SelectedValue = opR.Doctor
        cmbRoom.SelectedValue = opR.Room
        cmbSusulPosition.SelectedValue = opR.SusulPosition

        txtJindan.Text = opR.JindanMyung
        txtSusul.Text = opR.SusulMyung
        txtMemo.Text = opR.Memo

        Select Case opR.m_Gubun
            Case "0" : opt_M_0.Checked = True
            Case "1" : opt_M_1.Checked = True
        End Select

        cmb_M_Doctor.SelectedValue = opR.m_Doctor
        cmb_M_Anesth.SelectedValue = opR.m_Anesth
        txt_M_Memo.Text = opR.m_Memo

        ' Any Gubun2 other than exactly "수술", blank included, selects 처치.
        If opR.Gubun2 = "수술" Then
            opt수술.Checked = True
        Else
            opt처치.Checked = True
        End If

        txtAsst1.Text = opR.asst1
        txtAsst2.Text = opR.asst2
        txtScrub.Text = opR.scrubnurse
        txtCirc.Text = opR.circnurse
        txtDrains.Text = opR.drains
        txtSponge.Text = opR.spongecount
        ' Only biosy = 1 selects rbBiosy1; every other value selects rbBiosy0.
        If opR.biosy = 1 Then
            rbBiosy1.Checked = True
        Else
            rbBiosy0.Checked = True
        End If

        ' This is called last, after every control holds the record's values.
        ChangedControl(True)
    End Sub

    Private Sub PatientInfoRead()
        ' The progress bar counts eight steps, with each BarRead(n, 8) shown before its loader.
        ' Adding or removing a loader means changing the step numbers and the total of 8.
        BarDisplay()
        BarRead(1, 8, "")
        Read_Kc()

        BarRead(2, 8, "")
        Read_NurseRecord()

        BarRead(3, 8, "")
        Read_IOSheet()

        BarRead(4, 8, "")
        Read_Vital()

        BarRead(5, 8, "")
        Read_Lab(InjukData.Saup, InjukData.Weibgu, InjukData.Chart, InjukData.Yuhyung)

        BarRead(6, 8, "")
        Read_Toyak(InjukData.Saup, InjukData.Weibgu, InjukData.Chart)

        BarRead(7, 8, "")
        Read_Xray(InjukData.Saup, InjukData.Weibgu, InjukData.Chart, InjukData.Yuhyung)


        BarRead(8, 8, "")
        opProgressRead()

        BarHide()
    End Sub

    ''' <summary>
    ''' The header has twelve columns: date, time, then WSREC.KichoGum0 to KichoGum9, trimmed. The
    ''' text is also stored in each column's Tag. Read_Kc writes kc_1 to kc_10 by position into
    ''' columns 2–11, so this order must match.
    ''' </summary>
    Private Sub KichoGumsaHeaderSetting()
        With sprKichoGumsa.Sheets("기초검사")
            Dim no As Integer
            For Each gum As String In New String() {"검사일자", "시간", WSREC.KichoGum0, WSREC.KichoGum1, WSREC.KichoGum2, WSREC.KichoGum3, WSREC.KichoGum4, WSREC.KichoGum5, WSREC.KichoGum6, WSREC.KichoGum7, WSREC.KichoGum8, WSREC.KichoGum9}
                .ColumnHeader.Cells(0, no).Value = Trim(gum)
                .Columns(no).Tag = Trim(gum)
                no += 1
            Next
        End With
    End Sub

    Public Sub Read_Kc()
        ' The sheet is reset to zero rows and then grows in blocks of 100 as records arrive. With
        ' 150 records, for example, it ends with 200 rows, the last 50 empty.
        sprKichoGumsa.Sheets("기초검사").RowCount = 0
        Dim SQL = " SELECT kc_ymd, kc_kctime, kc_username, kc_1, kc_2, kc_3, kc_4, kc_5, kc_6, kc_7, kc_8, kc_9, kc_10 FROM kc "
        SQL &= " WHERE kc_chart = '" & MySqlHelper.EscapeString(InjukData.Chart & "") & "' "
        SQL &= " ORDER BY kc_ymd DESC, kc_kctime DESC "
        Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            Dim k As Integer = -1
            With sprKichoGumsa.Sheets("기초검사")
                For Each dr As DataRow In dt.Rows
                    k += 1
                    If k >= .RowCount Then .RowCount += 100

                    Dim sYmd = Trim(dr("kc_ymd") & "")
                    Dim sTime = Trim(dr("kc_kctime") & "")

                    .Cells(k, .Columns("검사일자").Index).Value = Format(Val(sYmd), "0000-00-00")
                    .Cells(k, .Columns("시간").Index).Value = Format(Val(sTime), "00:00")
                    For n = 1 To 10
                        ' Column n + 1 puts kc_1 in column 2, just after the date and time
                        ' columns.
                        .Cells(k, n + 1).Value = Trim(dr("kc_" & n.ToString) & "")
                    Next
                    ' UserName is looked up by column name rather than by position.
                    .Cells(k, .Columns("UserName").Index).Value = Trim(dr("kc_username") & "")
                Next
            End With
        End If

        dt.Dispose() : dt = Nothing
    End Sub
    Private Sub Read_NurseRecord()
        ' Both nurse-record forms are given the same patient data, told apart by the "1" and "2"
        ' arguments. Each is then opened through the OpenHistory delegate with the picker's date
        ' as history key. The Ib form gets the first character of WSREC.GanhoGubun and the We form
        ' a fixed "1".
        Dim oNr As New HistoryOpener

        oNr.HistoryKey = Format(dtiYmd.Value, "yyyyMMdd")

        Dim del As New NurseRecordsAction(Of frmNurseRecords, String)(AddressOf oNr.OpenHistory)

        frmNurseRecords_Ib.Environment_Setting(True, mUsrR, EMRSIGN, EMRSignFile, EMRSIGNAUTO, Nothing, InjukData.Saup, "1", InjukData.Chart, InjukData.Suname, InjukData.Yuhyung, oNr.HistoryKey, InjukData.Jinchal, InjukData.Sex, InjukData.Age, InjukData.Ibymd, InjukData.Teymd, InjukData.bsCode, "")
        del(frmNurseRecords_Ib, Strings.Left(WSREC.GanhoGubun, 1))

        frmNurseRecords_We.Environment_Setting(True, mUsrR, EMRSIGN, EMRSignFile, EMRSIGNAUTO, Nothing, InjukData.Saup, "2", InjukData.Chart, InjukData.Suname, InjukData.Yuhyung, oNr.HistoryKey, InjukData.Jinchal, InjukData.Sex, InjukData.Age, InjukData.Ibymd, InjukData.Teymd, InjukData.bsCode, "")
        del(frmNurseRecords_We, "1")
    End Sub

    Private Sub Read_IOSheet()
        ' The IO sheet and the vital panel below both load for the date picker's date, not the
        ' operation record's date.
        Dim Ymd = Format(dtiYmd.Value, "yyyyMMdd")
        frmIOSheet.Environment_Setting(mUsrR, InjukData.Saup, Ymd, InjukData.Chart, InjukData.Suname, InjukData.Yuhyung, InjukData.Jinchal, InjukData.Ibymd, InjukData.bsCode, InjukData.Age, InjukData.Sex, "")
        frmIOSheet.IOSheetLoad_History("", False)
    End Sub

    Private Sub Read_Vital()
        Dim Ymd = Format(dtiYmd.Value, "yyyyMMdd")
        frmVital.Environment_Setting(mUsrR, EMRSIGN, EMRSIGNAUTO, InjukData.Saup, Ymd, InjukData.Chart, InjukData.Suname, InjukData.Yuhyung, InjukData.Jinchal, InjukData.Ibymd, InjukData.bsCode, InjukData.Age, InjukData.Sex, "")
        frmVital.History(Ymd, False)
    End Sub

End Class
