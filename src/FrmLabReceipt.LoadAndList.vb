' Loads the day's pending lab-order rows from gd03 into the receipt spread and prints the barcodes
' of a selected waiting patient. The two constructors choose between the normal mode and the
' ByLoad mode. ByLoad combined with the ward setting 채혈바코드만출력 makes onlyBarCodePrint true, which
' adds extra columns to the list query and makes BarCodeCheck update the month table before
' printing. ListLoad builds its SQL from the option buttons, setup flags, department and ward
' filters, then hands the rows to FrmEMRLab.SpreadDIsplay. The Load handler runs the first
' ListLoad and only then starts ListLoadTimer.
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread

Partial Public Class FrmLabReceipt
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Created in initialize with a 15-second interval and started at the end of the Load handler,
    ''' after the first list load.
    ''' </summary>
    Private WithEvents ListLoadTimer As System.Windows.Forms.Timer

    Private mySet As New My.MySettings
    Private ByLoad As Boolean = False
    ''' <summary>
    ''' Set to True only as the last setup step of the Load handler.
    ''' </summary>
    Private sTabChk As Boolean = False
    Private ActiveItem As New clsEMRGallevel

    ''' <summary>
    ''' True only when the form was built with ByLoad = True and the ward setting is on; it shapes
    ''' the query, the buttons and the update in BarCodeCheck.
    ''' </summary>
    Private ReadOnly Property onlyBarCodePrint As Boolean
        Get
            Return ByLoad AndAlso BaseListR.병동.채혈바코드만출력
        End Get
    End Property

    ''' <summary>
    ''' With chkTime unchecked, the current clock is used, so 14:05:09 gives "140509". Otherwise the
    ''' three boxes are joined, and SettingTime fills each with two digits.
    ''' </summary>
    Private ReadOnly Property 채혈시간 As String
        Get
            If Not chkTime.Checked Then
                Return DateTime.Now.ToString("HHmmss")
            End If
            Return txtH.Text & txtM.Text & txtS.Text
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
        initialize()
    End Sub

    Public Sub New(ByLoad As Boolean)
        InitializeComponent()
        Me.ByLoad = ByLoad
        initialize()
    End Sub

    Private Sub initialize()
        LoadLayout(Me, LAYOUT_KEY)
        Dim weibguOptions As DevComponents.DotNetBar.Controls.CheckBoxX() = {optAll, optIB, optWe}
        ' Gumsa_Weibgu indexes the array above: 0 selects optAll, 1 optIB and 2 optWe. Any other
        ' value throws.
        weibguOptions(mySet.Gumsa_Weibgu).Checked = True
        If Not WSREC.UseCommonForm Then
            sprPState.Sheets(0).Rows(1).Visible = False
        End If
        ' Adding the timer to components ties its disposal to the form's.
        ListLoadTimer = New System.Windows.Forms.Timer(components) With {.Interval = 15000}
        ' A blank first entry, then seven entries that each start with their count digit.
        With cmbBeep.Items
            .Clear()
            .Add(" ")
            .Add("1 1명이상")
            .Add("2 2명이상")
            .Add("3 3명이상")
            .Add("4 4명이상")
            .Add("5 5명이상")
            .Add("6 6명이상")
            .Add("7 7명이상")
        End With
        SpreadSetCursor(Me)
        Dim today As DateTime = DateTime.Now
        dtpTDBDate.Value = today
        YmdPicker.Value = today
        SettingTime()
        SettingLoad()
        ' ByLoad mode locks the blooder combo to the logged-in user. The normal mode fills it with
        ' the user list instead.
        If ByLoad Then
            FirstSetting_ByLoad()
        Else
            FrmEMRLab.ComboUser(cmbBlooder)
        End If
    End Sub

    Private Sub FrmLabReceipt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ymd As String = Format(dtpTDBDate.Value, "yyyyMMdd")
        sTabLabList.SelectedTabIndex = 0
        sprLabReceipt.Sheets(1).Visible = False
        ListLoad(ymd)
        cmbBlooder.Text = Trim(LUsrR.Name)
        If UCase(WSREC.Setup8) = "Y" Then
            txtBarcode.Visible = True
            lbBarCode.Visible = True
        End If
        If UCase(clientSetupRead("0002", "127")) = "Y" Then
            cmdPrint.Visible = True
        End If
        ModSpreadHelper.InstallMouseSelectionHandler(sprLabReceipt)
        Me.Text = "채혈업무【 " & LUsrR.ID & "-" & LUsrR.Name & " 】"
        With sprLabReceipt.ActiveSheet
            ' The tab index was set to 0 above, so this normally hides or shows the 병실 column
            ' depending on optWe.
            Dim colName As String = If(sTabLabList.SelectedTabIndex = 0, "병실", "병동")
            .Columns(colName).Visible = Not optWe.Checked
        End With
        LabRefreshTimer.Interval = 10000
        sTabChk = True
        ListLoadTimer.Start()
    End Sub

    Friend Sub FirstSetting_ByLoad()
        optIB.Checked = True
        optWe.Visible = False
        optAll.Visible = False
        cmbBeep.Visible = False
        cmbWard.Visible = True
        cmbBlooder.Items.Clear()
        cmbBlooder.Items.Add(LUsrR.Name)
        cmbBlooder.Text = LUsrR.Name
        cmbBlooder.Enabled = False
        WardComboset(cmbWard)
        ' Preselects the user's own ward from Jinchal. The combo is locked only when that value
        ' matched an item (SelectedIndex > -1), so an unknown ward leaves it editable.
        If Trim(LUsrR.Bu) = "11" And Trim(LUsrR.Jinchal) <> "00" Then
            cmbWard.SelectedValue = LUsrR.Jinchal
            If cmbWard.SelectedIndex > -1 Then
                cmbWard.Enabled = False
            End If
        End If
        ' In barcode-only mode two buttons are hidden, and cmdEqSend takes cmdBlCancel's place as
        ' the print button.
        If onlyBarCodePrint Then
            cmdBlCancel.Visible = False
            cmdPrint.Visible = False
            cmdEqSend.Text = "바코드출력"
            cmdEqSend.Width = 100
            cmdEqSend.Location = cmdBlCancel.Location
        End If
    End Sub

    Private Sub SettingTime()
        Dim nowTime As DateTime = DateTime.Now
        txtH.Text = nowTime.Hour.ToString("00")
        txtM.Text = nowTime.Minute.ToString("00")
        txtS.Text = nowTime.Second.ToString("00")
    End Sub

    ''' <summary>
    ''' Returns text that starts with ", " so it can follow "SELECT *" directly. The month table is
    ''' "ch" plus the first six characters of Ymd (yyyyMM). The text is empty unless
    ''' onlyBarCodePrint is true.
    ''' </summary>
    Private Function OnlyBarCodeQuery(Ymd As String) As String
        Dim rstring As String = ""
        If onlyBarCodePrint Then
            Dim chtable As String = "ch" & Strings.Left(Ymd, 6)
            rstring += String.Format(", {0}, {1}", sbselect_query_no_alias(chtable, "printed"), sbselect_query_no_alias(chtable, "unprinted"))
        End If
        Return rstring
    End Function

    ''' <summary>
    ''' Escapes a value for use inside single quotes in the hand-built SQL. Convert.ToString turns
    ''' Nothing into an empty string.
    ''' </summary>
    Private Shared Function SqlText(value As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(value))
    End Function


    Friend Sub ListLoad(Ymd As String)
        Dim strWeibgu As String = Nothing
        Dim dr As DataRow()
        Dim sbSql As String

        ' The first checked option wins. With optAll, strWeibgu stays Nothing, and VB treats
        ' Nothing <> "" as False, so no weibgu filter is added.
        Select Case True
            Case optIB.Checked : strWeibgu = "1"
            Case optWe.Checked : strWeibgu = "2"
        End Select

        sbSql = "SELECT * " + OnlyBarCodeQuery(Ymd)
        sbSql += String.Format(vbCrLf & "FROM gd03" & vbCrLf _
          & "WHERE gd_gubun = '03' " & vbCrLf _
          & "AND gd_ymd = '{0}' " & vbCrLf _
          & "AND gd_dc <> '1'" & vbCrLf _
          & "AND gd_jupchk <> '2' ", SqlText(Ymd))

        If strWeibgu <> "" Then sbSql += String.Format(vbCrLf & "AND gd_weibgu = '{0}' ", strWeibgu)
        ' Only when both setup flags match does this drop rows with weibgu '1' and etc1 '0'.
        If UCase(WSREC.Setup206) = "Y" And Trim(WSREC.Setup177) = "P" Then
            sbSql += " " & vbCrLf
            sbSql += "AND NOT ( gd_weibgu = '1' AND gd_etc1 = '0' ) "
        End If


        ' The department filter needs the checkbox on, Bu "03" and a Jinchal whose numeric value
        ' is above 0.
        If chkSetting_부서별채혈설정.Checked AndAlso LUsrR.Bu = "03" AndAlso Val(LUsrR.Jinchal) > 0 Then
            sbSql += String.Format(vbCrLf & "AND gd_sebugubun = '{0}' ", SqlText(LUsrR.Jinchal))
        End If

        ' Keeps an order only if the first three characters of the patient's latest bsh code,
        ' dated on or before the order date, are among the wards of the selected station.
        If Me.cmbWard.SelectedValue <> "" Then
            sbSql += String.Format(vbCrLf & "AND (SELECT LEFT(bsh_bscode, 3) FROM bsh " & vbCrLf _
              & "     WHERE bsh_chart = gd_chart " & vbCrLf _
              & "     AND bsh_ymd <= gd_ymd " & vbCrLf _
              & "     ORDER BY bsh_ymd DESC LIMIT 1) IN (" & vbCrLf _
              & "        SELECT bsb_ward FROM bsbase " & vbCrLf _
              & "        WHERE bsb_index = '2' " & vbCrLf _
              & "        AND bsb_station = '{0}'" & vbCrLf _
              & "        ) ", SqlText(cmbWard.SelectedValue))
        End If

        sbSql += " " & vbCrLf
        sbSql += "ORDER BY gd_ymd DESC, gd_jupchk DESC, gd_juptime ASC"

        Dim dt As DataTable = My_SELECT(myCon, sbSql, WSREC.DBDir)
        dr = dt.Select

        ' optAll passes "1" here, the same value as optIB.
        FrmEMRLab.SpreadDIsplay(sprLabReceipt, 0, dr, True, "", onlyBarCodePrint, If(optWe.Checked, "2", "1"), Ymd)
        dt.Dispose()
        dt = Nothing
    End Sub

    ''' <summary>
    ''' 대기자의 모든 바코드가 출력되었는지 확인하는 함수
    ''' </summary>
    ''' <param name="BarType">바코드종류</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function AutoEndCheck(BarType As String) As Boolean
        ' Returns True only when the labbase 'F' row for BarType exists with lb_enable "1". A
        ' failed query is logged and returns False.
        Dim sbSql As String = ""
        Dim dt As DataTable = Nothing

        Try
            sbSql = " SELECT lb_enable FROM labbase "
            sbSql += " WHERE lb_index = 'F' "
            sbSql += " AND lb_code = '" & SqlText(BarType) & "' "
            dt = My_SELECT(myCon, sbSql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sbSql, True)
            Return False
        End Try

        If dt.Rows.Count = 0 Then
            AutoEndCheck = False
        ElseIf Trim(dt.Rows(0).Item("lb_enable") & "") = "1" Then
            AutoEndCheck = True
        Else
            AutoEndCheck = False
        End If
        dt.Dispose()
        dt = Nothing
    End Function


    '대기자의 바코드를 프린트함.!!
    Private Sub BarCodePrintOnly(Optional ByVal withoutSelectedCheck As Boolean = False)
        ' Both guards are skipped when withoutSelectedCheck is True, and gKey is then used as it
        ' stands.
        If withoutSelectedCheck = False AndAlso sprInList.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) = -1 Then
            Msg("출력할 대기자를 선택하시고 작업하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If withoutSelectedCheck = False AndAlso Trim(gKey.Chart) = "" Then
            Msg("출력할 대기자를 선택하시고 작업하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        '검사오더 여부에 상관없이 채혈후 바코드를 바로 출력
        BarCodeCheck(gKey) '채혈시 바코드 출력함수

        ' Tests the ward setting directly rather than onlyBarCodePrint, so the list is re-read
        ' even outside ByLoad mode.
        If BaseListR.병동.채혈바코드만출력 Then
            ListRead()
        End If
    End Sub

    Private Sub BarCodeCheck(LKey As GdKey)
        Dim chtable As String
        If onlyBarCodePrint Then
            chtable = "ch" & Strings.Left(LKey.Ymd, 6)
            Dim sbSql As String = String.Format("
UPDATE {0} SET ch_etc17 = '1'
WHERE ch_gdauto = {1}
AND ch_chart = '{2}'
AND ch_ymd = '{3}'
AND ch_dc <> '1' ", chtable, LKey.gdAuto, SqlText(LKey.Chart), SqlText(LKey.Ymd))

            ' The month-table rows are updated before any barcode is printed.
            My_EXECUTE(myCon, sbSql, WSREC.DBDir)
        End If

        '-- 채혈후 혈액검사 바코드 확인
        Dim sbSql2 As String = " SELECT bar_barno FROM barlist "
        sbSql2 += " WHERE bar_ymd = '" & SqlText(LKey.Ymd) & "' "
        sbSql2 += " AND bar_gdauto = " & LKey.gdAuto & " "
        sbSql2 += " AND bar_bartype <> 'empty' "
        sbSql2 += " ORDER BY bar_barno ASC "
        ' Every barcode for this date and gdAuto, except type 'empty', is printed in ascending
        ' bar_barno order. gdAuto goes into the SQL unquoted, as a number.
        Dim dt2 As DataTable = My_SELECT(myCon, sbSql2, WSREC.DBDir)
        If dt2.Rows.Count > 0 Then
            For Each dr2 As DataRow In dt2.Rows
                Dim barNo As String = Trim(dr2.Item("bar_barno") & "")
                modEMRLab.BarCodePrint(barNo, LKey, True)
            Next
        End If
        dt2.Dispose()
        dt2 = Nothing
    End Sub


End Class
