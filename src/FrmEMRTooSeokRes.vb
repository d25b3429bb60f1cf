' Manages a scheduling form that keeps entries in a `dsschedule` MySQL table, creating the table
' if needed. Load fills the operator and equipment-kind combos, and only if both lookups succeed
' does it create the table, build the calendar sheet and set `FormLoadChk`. That flag gates the
' operator combo handler, which resolves the chosen operator's center name and fills the equipment
' combo from `labbase`. `sprDsDisplay` lists the saved entries for the chart number in `txtChart`,
' and `JinComboSet` lists the doctors active on the `dtiYmd` date.
Imports cspModCommon
Imports cspModComSpread

Partial Public Class FrmEMRTooSeokRes
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Stays False until Load finishes, so the SelectedIndexChanged that fires while ComboSet binds
    ''' `cmbOperator` does not run the center and equipment lookup.
    ''' </summary>
    Private FormLoadChk As Boolean = False
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        SpreadSetCursor(Me)
        ' The date picker starts at the current date and time, and `JinComboSet`, `sDt` and `eDt`
        ' all work from it.
        dtiYmd.Value = Now
    End Sub
    Private Sub FrmEMRTooSeokRes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ComboSet returns True only when both lookup lists load; on its failure paths it returns
        ' the default False, so table creation and the calendar are skipped.
        If ComboSet() = True Then
            DsTableCreate()
            Call Makecal(sprCal.Sheets(0))
            FormLoadChk = True
        End If
    End Sub
    Private Sub DsTableCreate()
        Dim SQL As String = ""
        ' Because of IF NOT EXISTS, running this on every load leaves an existing table and its
        ' rows untouched.
        SQL = " CREATE TABLE IF NOT EXISTS `dsschedule` ( "
        SQL += " `ds_auto` int(11) NOT NULL AUTO_INCREMENT,"
        SQL += " `ds_saup` char(2) NOT NULL DEFAULT '',"
        SQL += " `ds_weibgu` char(1) NOT NULL DEFAULT '',"
        SQL += " `ds_chart` varchar(8) NOT NULL DEFAULT '',"
        SQL += " `ds_yuhyung` char(2) NOT NULL DEFAULT '',"
        SQL += " `ds_jinchal` char(2) NOT NULL DEFAULT '',"
        SQL += " `ds_ymd` char(8) NOT NULL DEFAULT '',"
        SQL += " `ds_stime` datetime NOT NULL DEFAULT '0001-01-01 12:00:00',"
        SQL += " `ds_etime` datetime NOT NULL DEFAULT '0001-01-01 12:00:00',"
        SQL += " `ds_suname` varchar(50) NOT NULL DEFAULT '',"
        SQL += " `ds_sex` char(1) NOT NULL DEFAULT '',"
        SQL += " `ds_age` varchar(3) NOT NULL DEFAULT '',"
        SQL += " `ds_bscode` varchar(20) NOT NULL DEFAULT '',"
        SQL += " `ds_operator` varchar(20) NOT NULL DEFAULT '',"
        SQL += " `ds_operatorname` varchar(50) NOT NULL DEFAULT '',"
        SQL += " `ds_center` varchar(8) NOT NULL DEFAULT '',"
        SQL += " `ds_centername` varchar(100) NOT NULL DEFAULT '',"
        SQL += " `ds_equipment` varchar(8) NOT NULL DEFAULT '',"
        SQL += " `ds_equipmentname` varchar(100) NOT NULL DEFAULT '',"
        SQL += " `ds_kind` varchar(8) NOT NULL DEFAULT '',"
        SQL += " `ds_kindname` varchar(100) NOT NULL DEFAULT '',"
        SQL += " `ds_chk` char(1) NOT NULL DEFAULT '0',"
        SQL += " PRIMARY KEY (`ds_auto`),"
        ' Center and equipment lead both indexes, which then differ only in the order of start and
        ' end time.
        SQL += " KEY `testidx` (`ds_center`,`ds_equipment`,`ds_stime`,`ds_etime`),"
        SQL += " KEY `testidx2` (`ds_center`,`ds_equipment`,`ds_etime`,`ds_stime`),"
        SQL += " KEY `dsindex3` (`ds_ymd`,`ds_chart`)"
        SQL += " ) ENGINE=InnoDB DEFAULT CHARSET=utf8"
        Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
    End Sub
    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a quoted SQL literal;
    ''' Nothing becomes "".
    ''' </summary>
    Private Function SqlText(value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function
    Private Sub sprDsDisplay()
        ' Clearing first means a chart with no entries leaves the sheet empty.
        sprDs.Sheets(0).RowCount = 0
        Dim DT As DataTable
        Dim SQL As String = " SELECT * FROM dsschedule "
        SQL &= " WHERE ds_chart = '" & SqlText(txtChart.Text) & "' "
        SQL &= " ORDER BY ds_ymd ASC "
        DT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If DT.Rows.Count > 0 Then
            With sprDs.Sheets(0)
                .RowCount = DT.Rows.Count
                ' `cnt` starts at 0, so sheet row n holds the nth record in `ds_ymd` order.
                Dim cnt As Integer
                For Each r As DataRow In DT.Rows
                    Dim TagRow As New FrmEMRTooSeok.DSScheduleRecord
                    With TagRow
                        .Auto = CInt(r("ds_auto"))
                        .Suname = CStr(r("ds_suname"))
                        .sTime = CDate(r("ds_stime"))
                        .CenterName = CStr(r("ds_centername"))
                        .EquipmentName = CStr(r("ds_equipmentname"))
                    End With

                    ' The full record rides in the first cell's Tag, so code reading a row gets
                    ' its `ds_auto` key without querying again.
                    .Cells(cnt, 0).Tag = TagRow
                    .Cells(cnt, 0).Value = Format(TagRow.sTime, "yyyy-MM-dd")
                    .Cells(cnt, 1).Value = TagRow.CenterName
                    .Cells(cnt, 2).Value = TagRow.EquipmentName
                    .Cells(cnt, 3).Value = Format(TagRow.sTime, "HH:mm")

                    cnt += 1
                Next
            End With
        End If
        DT = Nothing
    End Sub
    Private Function ComboSet() As Boolean
        Dim Dic As New Dictionary(Of String, String)
        Dim SQL As String
        Dim DT As DataTable

        cmbOperator.DataSource = Nothing

        ' The blank first entry lets the combo show no selection; a second row with the same
        ' display text would make Dictionary.Add throw.
        Dic.Add("", "")

        SQL = " SELECT lb_code, lb_myung, lb_etc2 FROM labbase "
        SQL &= " WHERE lb_index = 'O' "
        SQL &= " AND lb_gubun = '0' "

        DT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If DT.Rows.Count = 0 Then
            Msg("담당자 설정이 되지 않았습니다. 기초설정 먼저 진행해 주세요.", MessageBoxButtons.OK, MessageBoxIcon.Information, "")
            DT = Nothing
            Me.Close()
            Exit Function
        Else
            For Each r As DataRow In DT.Rows

                ' Shows "name (code)" but binds `lb_etc2` as the value, and the change handler
                ' later uses that value as a center code.
                Dic.Add(r("lb_myung") & " (" & r("lb_code") & ")", r("lb_etc2") & "")

            Next
            cmbOperator.ValueMember = "value"
            cmbOperator.DisplayMember = "key"
            ' Setting DataSource raises SelectedIndexChanged, which `FormLoadChk` keeps from
            ' running during load.
            cmbOperator.DataSource = New BindingSource(Dic, Nothing)

            Dic = New Dictionary(Of String, String)
            cmbKind.DataSource = Nothing

            Dic.Add("", "")

            SQL = " SELECT lb_code, lb_myung, lb_etc1 FROM labbase "
            SQL &= " WHERE lb_index = 'P' "
            SQL &= " AND lb_gubun = '0' "
            DT = My_SELECT(myCon, SQL, WSREC.DBDir)
            If DT.Rows.Count = 0 Then
                Msg("장비종류 설정이 되지 않았습니다. 기초설정 먼저 진행해 주세요.", MessageBoxButtons.OK, MessageBoxIcon.Information, "")
                DT = Nothing
                Me.Close()
                Exit Function
            Else
                For Each r As DataRow In DT.Rows
                    ' Unlike the operator combo, the key here is `lb_code` and the shown text is
                    ' "name (lb_etc1)".
                    Dic.Add(r("lb_code"), r("lb_myung") & " (" & r("lb_etc1") & ")")

                Next
                cmbKind.ValueMember = "key"
                cmbKind.DisplayMember = "value"
                cmbKind.DataSource = New BindingSource(Dic, Nothing)

                Return True
            End If
        End If
    End Function

    Public Sub JinComboSet()
        Dim SQL As String = ""
        Dim DT As DataTable
        Dim UserCode As String = ""
        Dim UserName As String = ""
        Dim strValue As String
        ' Dates are yyyyMMdd strings, so the text comparisons in the query order them correctly,
        ' e.g. "20240105" < "20240110".
        Dim ymd As String = Format(dtiYmd.Value, "yyyyMMdd")
        Me.cmbJinchal.Items.Clear()

        SQL = " SELECT doctor_code, doctor_myung, doctor_jungji FROM doctor "
        ' A doctor qualifies if `doctor_ymd` is on or before the date and either `doctor_jungji`
        ' is blank or it falls on or after the date.
        SQL &= " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & ymd & "' ) "
        SQL &= " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & ymd & "' AND doctor_jungji >= '" & ymd & "' )) "
        ' Rows for one code arrive newest `doctor_ymd` first, and the loop adds only the first row
        ' per code, so each doctor appears once under their latest name.
        SQL &= " ORDER BY doctor_code ASC, doctor_ymd DESC "
        DT = My_SELECT(myCon, SQL, WSREC.DBDir)
        If DT.Rows.Count > 0 Then
            For Each r As DataRow In DT.Rows
                strValue = Trim(r("doctor_code") & "")
                If Trim(UserCode) <> Trim(strValue) Then
                    UserName = Trim(r("doctor_myung") & "")
                    Me.cmbJinchal.Items.Add(strValue & " " & UserName)
                    UserCode = Trim(strValue)
                End If
            Next
        End If
        DT = Nothing
    End Sub

    Private Function Get_Center() As String
        Try
            ' SelectedValue is an Object, so a failed conversion is caught and returns "". A
            ' Nothing value compares equal to "" in VB, and the caller skips it.
            Return Me.cmbOperator.SelectedValue
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Function Get_Equipment() As String
        Try
            Return Me.cmbEquipment.SelectedValue
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Function sDt() As DateTime
        Return dtiYmd.Value
    End Function

    Private Function eDt() As DateTime
        ' Weekday counts Sunday as 1, so this lands on the Sunday 42 days after the Sunday of
        ' sDt's week: for a Wednesday (4) it adds 39 days.
        Return sDt.AddDays(43 - Weekday(sDt))
    End Function
    Private Sub cmbUser_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOperator.SelectedIndexChanged
        If FormLoadChk = True Then
            Dim SQL As String
            Dim DT As DataTable
            ' This is the operator's `lb_etc2` value, looked up next as a center code.
            Dim UserCode As String = Get_Center()

            txtCenterName.Text = ""

            If UserCode <> "" Then
                SQL = " SELECT lb_myung FROM labbase "
                SQL &= " WHERE lb_index = 'M' "
                SQL &= " AND lb_gubun = '0' "
                ' Index 'M' rows give the center name; without one, the equipment combo is cleared
                ' and the handler stops.
                SQL &= " AND lb_code = '" & SqlText(UserCode) & "' "

                DT = My_SELECT(myCon, SQL, WSREC.DBDir)
                If DT.Rows.Count = 0 Then
                    Msg("해당 사용자의 센터가 등록되지 않았습니다.", MessageBoxButtons.OK, MessageBoxIcon.Information, "")
                    cmbEquipment.DataSource = Nothing
                    DT = Nothing
                    Exit Sub
                Else
                    txtCenterName.Text = DT.Rows(0)("lb_myung") & ""
                End If

                Dim Dic As New Dictionary(Of String, String)

                ' Cleared before the equipment query, so a center without equipment leaves the
                ' combo empty instead of showing the previous center's list.
                cmbEquipment.DataSource = Nothing
                Dic.Add("", "")


                SQL = " SELECT * FROM labbase "
                SQL &= " WHERE lb_index = 'N' "
                SQL &= " AND lb_gubun = '0' "
                ' Equipment rows point to their center through `lb_subcode`.
                SQL &= " AND lb_subcode = '" & SqlText(UserCode) & "' "

                DT = My_SELECT(myCon, SQL, WSREC.DBDir)
                If DT.Rows.Count = 0 Then
                    Msg("해당 센터에 장비가 등록되지 않았습니다.", MessageBoxButtons.OK, MessageBoxIcon.Information, "")
                    DT = Nothing
                    Exit Sub
                Else
                    For Each r As DataRow In DT.Rows
                        Dic.Add(r("lb_code"), r("lb_myung") & "")
                    Next

                    cmbEquipment.ValueMember = "key"
                    cmbEquipment.DisplayMember = "value"
                    cmbEquipment.DataSource = New BindingSource(Dic, Nothing)
                End If
                DT = Nothing

            End If

        End If
    End Sub
End Class
