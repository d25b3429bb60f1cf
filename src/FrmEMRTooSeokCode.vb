' Maintains four kinds of base codes in the labbase table, told apart by lb_index: centers (M),
' equipment (N) tied to a center code through lb_subcode, dialysis types (P) with a usage time in
' lb_etc1, and staff (O) with an "R,G,B" color in lb_etc1 and a center code in lb_etc2. Each
' section has a Display routine that reloads its grid from rows with lb_gubun '0' and keeps each
' row's LabbaseRecord in the Tag of column 0. Its save and delete buttons build a record from the
' inputs, pass it to SaveLabBase or DeleteLabbase, and then call the Display again.
' Double-clicking a grid row copies its stored record back into the inputs. M_Display also fills
' both center combos, and the equipment list is reloaded whenever cmbCenterN's selection changes.
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports System.Windows.Forms
Imports DevComponents.DotNetBar
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports DevComponents.Editors
Imports MySql.Data.MySqlClient

Public Class FrmEMRTooSeokCode
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        SpreadSetCursor(Me)
        ' Opens the form on the first tab.
        sTab.SelectedTabIndex = 0

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

    End Sub

#Region "기초코드 클래스 생성"
    ''' <summary>
    ''' Holds one labbase row in memory, one field per lb_ column; a record declared as Nothing has
    ''' every string field Nothing, which VB compares equal to "".
    ''' </summary>
    Public Structure LabbaseRecord
        Dim Index As String
        Dim Gubun As String
        Dim Code As String
        Dim SubCode As String
        Dim Dup As Integer
        Dim Myung As String
        Dim Chamgo As String
        Dim Enable As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim ETc3 As String
    End Structure

#End Region

    Private Sub FrmEMRTooSeokCode_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Fills the staff combo with members whose user_jungji is on or after today.
        MemberComboSet(cmbUserO, Date.Now)
        ' M_Display fills the center combos that the staff and equipment sections select from.
        M_Display()
        O_Display()
        P_Display()
    End Sub

#Region "ModuleSub"
    ''' <summary>
    ''' Appending "" turns Nothing into an empty string before escaping, since every result is
    ''' placed inside single quotes in the SQL text.
    ''' </summary>
    Private Function SqlEsc(ByVal Value As String) As String
        Return MySqlHelper.EscapeString(Value & "")
    End Function

    Private Sub SaveLabBase(lbR As LabbaseRecord)
        ' A record with no index, code or name is dropped without a message, so pressing save with
        ' an empty code box only triggers the redisplay that follows.
        If lbR.Index = "" Or lbR.Code = "" Or lbR.Myung = "" Then Exit Sub
        ' MySQL REPLACE removes any row that clashes on a unique key and inserts this one. Gubun
        ' is always written as '0', which every Display query filters on, and dup, chamgo and
        ' enable get fixed values, so those record fields are never stored.
        Dim Sql As String =
                " REPLACE INTO labbase( lb_index, lb_gubun, lb_code, lb_subcode, lb_dup,  lb_myung, lb_chamgo, lb_enable, lb_etc1, lb_etc2, lb_etc3 " &
                " )VALUES( " &
                "'" & SqlEsc(lbR.Index) & "', " &
                "'0', " &
                "'" & SqlEsc(lbR.Code) & "', " &
                "'" & SqlEsc(lbR.SubCode) & "', " &
                "0, " &
                " '" & SqlEsc(lbR.Myung) & "', " &
                "'', " &
                "'0', " &
                "'" & SqlEsc(lbR.Etc1) & "', " &
                "'" & SqlEsc(lbR.Etc2) & "', " &
                "'" & SqlEsc(lbR.ETc3) & "' " &
                " ) "
        My_EXECUTE(myCon, Sql, WSREC.DBDir)
    End Sub

    Private Sub DeleteLabbase(lbR As LabbaseRecord)
        Dim Sql As String =
                " DELETE FROM labbase " &
                " WHERE lb_index = '" & SqlEsc(lbR.Index) & "' " &
                " AND lb_code = '" & SqlEsc(lbR.Code) & "' "
        ' Centers, types and staff are deleted by index and code alone; equipment adds its center
        ' code so the same equipment code under another center survives.
        If lbR.SubCode <> "" Then
            Sql = Sql & " AND lb_subcode = '" & SqlEsc(lbR.SubCode) & "' "
        End If
        My_EXECUTE(myCon, Sql, WSREC.DBDir)
    End Sub


    '================================================================================================================
    '센터 관련
    '================================================================================================================
    Private Sub M_Display()
        Dim Sql As String
        Dim DT As DataTable
        Dim i As Integer
        Dim Lbr As LabbaseRecord = Nothing
        Dim xDic As New Dictionary(Of String, String)

        ' Clearing first means an empty result leaves an empty grid rather than stale rows.
        sprM.Sheets(0).RowCount = 0

        ' The blank first entry lets both center combos show no center; a staff save with it
        ' selected is refused, and equipment input is disabled for it.
        xDic.Add("", "")

        Sql = " SELECT lb_code, lb_myung FROM labbase " &
                " WHERE lb_index = 'M' " &
                " AND lb_gubun = '0' "

        DT = My_SELECT(myCon, Sql, WSREC.DBDir)

        If DT.Rows.Count > 0 Then
            With sprM.Sheets(0)
                .RowCount = DT.Rows.Count
                For Each dr As DataRow In DT.Rows
                    Lbr.Code = dr("lb_code")
                    Lbr.Myung = dr("lb_myung") & ""
                    .Cells(i, 0).Value = Lbr.Code
                    .Cells(i, 1).Value = Lbr.Myung
                    ' The Tag keeps a copy of the record for GetLabbaseRecord to return on
                    ' double-click.
                    .Cells(i, 0).Tag = Lbr

                    ' Dictionary.Add throws if two center rows share a code.
                    xDic.Add(Lbr.Code, Lbr.Myung)
                    i = i + 1
                Next
            End With
        End If
        DT = Nothing


        ' The DataSource is cleared before the members are reset and rebound, so the combo shows
        ' center names while SelectedValue gives the code.
        cmbCenterN.DataSource = Nothing
        cmbCenterN.DisplayMember = "value"
        cmbCenterN.ValueMember = "key"
        cmbCenterN.DataSource = New BindingSource(xDic, Nothing)

        ' Both combos bind to the same dictionary through separate BindingSources, so each keeps
        ' its own selection.
        cmbCenterNameO.DataSource = Nothing
        cmbCenterNameO.DisplayMember = "value"
        cmbCenterNameO.ValueMember = "key"
        cmbCenterNameO.DataSource = New BindingSource(xDic, Nothing)

    End Sub

    Private Sub btnSaveM_Click(sender As Object, e As EventArgs) Handles btnSaveM.Click
        Dim lbR As LabbaseRecord = Nothing
        lbR.Index = "M"
        lbR.Code = Trim(txtCodeM.Text & "")
        lbR.Myung = Trim(txtMyungM.Text & "")
        SaveLabBase(lbR)
        M_Display()
    End Sub

    Private Sub btnDeleteM_Click(sender As Object, e As EventArgs) Handles btnDeleteM.Click
        Dim lbr As LabbaseRecord = Nothing
        lbr.Index = "M"
        lbr.Code = Trim(txtCodeM.Text & "")

        ' Looks for equipment rows whose lb_subcode is this center's code before deleting it.
        Dim Sql As String =
                " SELECT 1 FROM labbase " &
                " WHERE lb_index = 'N' " &
                " AND lb_subcode = '" & SqlEsc(lbr.Code) & "' "

        Dim dt As DataTable = My_SELECT(myCon, Sql, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            ' Answering No cancels everything; Yes deletes the center's equipment first and then
            ' the center.
            If Msg("해당 센터에 장비가 등록되어 있습니다. 모두 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub
            Sql = " DELETE FROM labbase " &
                  " WHERE lb_index = 'N' " &
                  " AND lb_subcode = '" & SqlEsc(lbr.Code) & "' "
            My_EXECUTE(myCon, Sql, WSREC.DBDir)
        End If

        DeleteLabbase(lbr)
        M_Display()
    End Sub
    '================================================================================================================

    '================================================================================================================
    '장비
    '================================================================================================================
    Private Sub N_Display()
        Dim Sql As String
        Dim DT As DataTable
        Dim i As Integer
        Dim Lbr As LabbaseRecord = Nothing

        sprN.Sheets(0).RowCount = 0

        ' Lists only equipment under the center selected in cmbCenterN; an empty selection becomes
        ' '' through SqlEsc.
        Sql = " SELECT lb_code, lb_myung FROM labbase " &
                " WHERE lb_index = 'N' " &
                " AND lb_gubun = '0' " &
                " AND lb_subcode = '" & SqlEsc(cmbCenterN.SelectedValue) & "' "

        DT = My_SELECT(myCon, Sql, WSREC.DBDir)

        If DT.Rows.Count > 0 Then
            With sprN.Sheets(0)
                .RowCount = DT.Rows.Count
                For Each dr As DataRow In DT.Rows
                    Lbr.Code = dr("lb_code")
                    Lbr.Myung = dr("lb_myung") & ""
                    .Cells(i, 0).Value = Lbr.Code
                    .Cells(i, 1).Value = Lbr.Myung
                    .Cells(i, 0).Tag = Lbr
                    i = i + 1
                Next
            End With
        End If
        DT = Nothing
    End Sub

    Private Sub btnSaveN_Click(sender As Object, e As EventArgs) Handles btnSaveN.Click
        Dim lbR As LabbaseRecord = Nothing
        lbR.Index = "N"
        lbR.Code = Trim(txtCodeN.Text & "")
        lbR.Myung = Trim(txtMyungN.Text & "")
        ' Ties the equipment to the selected center's code.
        lbR.SubCode = cmbCenterN.SelectedValue
        SaveLabBase(lbR)
        N_Display()
    End Sub

    Private Sub btnDeleteN_Click(sender As Object, e As EventArgs) Handles btnDeleteN.Click
        Dim lbr As LabbaseRecord = Nothing
        lbr.Index = "N"
        lbr.Code = Trim(txtCodeN.Text & "")
        lbr.SubCode = cmbCenterN.SelectedValue
        DeleteLabbase(lbr)
        N_Display()
    End Sub

    Private Sub cmbCenterN_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCenterN.SelectedIndexChanged

        ' Checks that the selected value is an existing center code; for the blank entry or an
        ' unknown code the equipment inputs, buttons and grid are disabled.
        Dim Sql As String = " SELECT lb_code FROM labbase " &
                            " WHERE lb_index = 'M' " &
                            " AND lb_code = '" & SqlEsc(cmbCenterN.SelectedValue) & "' " &
                            " AND lb_gubun = '0' "

        Dim DT As DataTable = My_SELECT(myCon, Sql, WSREC.DBDir)

        If DT.Rows.Count = 0 Then
            txtCodeN.Enabled = False
            txtMyungN.Enabled = False
            btnSaveN.Enabled = False
            btnDeleteN.Enabled = False
            sprN.Enabled = False
        Else
            txtCodeN.Enabled = True
            txtMyungN.Enabled = True
            btnSaveN.Enabled = True
            btnDeleteN.Enabled = True
            sprN.Enabled = True
        End If

        ' Reloads the equipment list for the newly selected center.
        N_Display()

    End Sub
    '================================================================================================================

    '================================================================================================================
    '투석종류/시간
    '================================================================================================================
    Private Sub P_Display()
        Dim Sql As String
        Dim DT As DataTable
        Dim i As Integer
        Dim Lbr As LabbaseRecord = Nothing

        SprP.Sheets(0).RowCount = 0

        Sql = " SELECT lb_code, lb_myung, lb_etc1 FROM labbase " &
                " WHERE lb_index = 'P' " &
                " AND lb_gubun = '0' "

        DT = My_SELECT(myCon, Sql, WSREC.DBDir)

        If DT.Rows.Count > 0 Then
            With SprP.Sheets(0)
                .RowCount = DT.Rows.Count
                For Each dr As DataRow In DT.Rows
                    Lbr.Code = dr("lb_code")
                    Lbr.Myung = dr("lb_myung") & ""
                    Lbr.Etc1 = dr("lb_etc1")
                    .Cells(i, 0).Value = Lbr.Code
                    .Cells(i, 1).Value = Lbr.Myung
                    .Cells(i, 2).Value = Lbr.Etc1
                    .Cells(i, 0).Tag = Lbr
                    i = i + 1
                Next
            End With
        End If
        DT = Nothing
    End Sub

    Private Sub btnSaveP_Click(sender As Object, e As EventArgs) Handles btnSaveP.Click
        Dim lbR As LabbaseRecord = Nothing
        lbR.Index = "P"
        lbR.Code = Trim(txtCodeP.Text & "")
        lbR.Myung = Trim(txtMyungP.Text & "")
        ' The time picker is stored as "HH:mm" text, for example 1 hour 30 minutes as "01:30";
        ' "00:00" is treated as not set and refused.
        lbR.Etc1 = Format(dtiHm.Value, "HH:mm")
        If lbR.Etc1 = "00:00" Then
            Msg("장비 사용시간을 지정해주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        SaveLabBase(lbR)
        P_Display()
    End Sub

    Private Sub btnDeleteP_Click(sender As Object, e As EventArgs) Handles btnDeleteP.Click
        Dim lbr As LabbaseRecord = Nothing
        lbr.Index = "P"
        lbr.Code = Trim(txtCodeP.Text & "")
        ' Types are deleted by code alone, with no usage-time check.
        DeleteLabbase(lbr)
        P_Display()
    End Sub
    '================================================================================================================

    '================================================================================================================
    '담당자
    '================================================================================================================
    Private Sub O_Display()
        Dim Sql As String
        Dim DT As DataTable
        Dim i As Integer
        Dim Lbr As LabbaseRecord = Nothing

        sprO.Sheets(0).RowCount = 0

        ' Joins each staff row to the center whose code is in its lb_etc2; IFNULL gives '' when
        ' that center no longer exists, so the center column shows blank.
        Sql = " SELECT A.lb_code, A.lb_myung, A.lb_etc1, A.lb_etc2, IFNULL(B.lb_myung, '') centername" &
                " FROM labbase A " &
                " LEFT JOIN labbase B " &
                " ON A.lb_etc2 = B.lb_code AND B.lb_index = 'M'" &
                " AND B.lb_gubun = '0' " &
                " WHERE A.lb_index = 'O' " &
                " AND A.lb_gubun = '0' "

        DT = My_SELECT(myCon, Sql, WSREC.DBDir)

        If DT.Rows.Count > 0 Then
            With sprO.Sheets(0)
                .RowCount = DT.Rows.Count
                For Each dr As DataRow In DT.Rows
                    Lbr.Code = dr("lb_code")
                    Lbr.Myung = dr("lb_myung") & ""
                    Lbr.Etc1 = dr("lb_etc1") & ""
                    Lbr.Etc2 = dr("lb_etc2") & ""
                    Lbr.ETc3 = dr("centername") & ""
                    .Cells(i, 0).Value = Lbr.Code
                    .Cells(i, 1).Value = Lbr.Myung
                    .Cells(i, 2).Value = Lbr.ETc3
                    ' Column 3 has no text and only shows the color held as "R,G,B" text in
                    ' lb_etc1.
                    .Cells(i, 3).BackColor = ColorFromArgb_Str(dr("lb_etc1") & "")
                    .Cells(i, 0).Tag = Lbr
                    i = i + 1
                Next
            End With
        End If
        DT = Nothing
    End Sub

    Private Sub btnSaveO_Click(sender As Object, e As EventArgs) Handles btnSaveO.Click
        Dim lbr As LabbaseRecord = Nothing
        Dim St As String = Trim(cmbUserO.Text & "")

        lbr.Index = "O"
        ' This parses the "name (id)" text built in MemberComboSet, for example "Name (A01)" gives
        ' Code "A01" and Myung "Name". Text without a ")" after the "(" is refused with a message.
        If InStr(St, ")") <= InStr(St, "(") Then
            Msg("담당자를 선택해 주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        lbr.Code = Mid(St, InStr(St, "(") + 1, InStr(St, ")") - InStr(St, "(") - 1)
        lbr.Myung = Trim(Split(St, "(")(0))
        ' Stores only the red, green and blue parts as text, for example pure red as "255,0,0".
        lbr.Etc1 = lblColorO.BackColor.R & "," & lblColorO.BackColor.G & "," & lblColorO.BackColor.B
        ' The center code goes to lb_etc2 and the center name to lb_etc3; O_Display reads the name
        ' through the join, not from lb_etc3.
        lbr.Etc2 = cmbCenterNameO.SelectedValue
        lbr.ETc3 = cmbCenterNameO.Text

        ' The blank dictionary entry gives an empty code here.
        If Trim(lbr.Etc2) = "" Then
            Msg("센터를 선택해 주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        SaveLabBase(lbr)
        O_Display()
    End Sub

    Private Sub btnDeleteO_Click(sender As Object, e As EventArgs) Handles btnDeleteO.Click
        Dim lbr As LabbaseRecord = Nothing
        Dim St As String = Trim(cmbUserO.Text & "")

        lbr.Index = "O"
        ' This parses the same way as the save. Text without a ")" after the "(" deletes nothing.
        If InStr(St, ")") <= InStr(St, "(") Then Exit Sub
        lbr.Code = Mid(St, InStr(St, "(") + 1, InStr(St, ")") - InStr(St, "(") - 1)
        lbr.Myung = Trim(Split(St, "(")(0))
        ' Text such as "Name ()" gives an empty code and deletes nothing.
        If Trim(lbr.Code) = "" Then Exit Sub
        DeleteLabbase(lbr)
        O_Display()
    End Sub

    Private Sub lblColor_Click(sender As Object, e As EventArgs) Handles lblColorO.Click
        Dim ColorPick = New ColorDialog

        ' The chosen color only shows on the label until btnSaveO_Click stores it.
        If ColorPick.ShowDialog() = DialogResult.OK Then
            lblColorO.BackColor = ColorPick.Color
        End If
    End Sub


    '================================================================================================================
    '[MemberComboSet]
    '인원 콤보박스 세팅
    '@Param   	:	콤보박스 이름(Cmb) 및 기준일자(DateT)
    '================================================================================================================
    Private Sub MemberComboSet(ByVal Cmb As DevComponents.DotNetBar.Controls.ComboBoxEx, ByVal DateT As Date)

        Dim SqlStr As String
        Cmb.Items.Clear()
        ' Keeps members with user_bu '20' whose user_jungji is on or after the date, compared as
        ' 8-digit yyyyMMdd text, which sorts in the same order as the dates.
        SqlStr = " SELECT user_id, user_name FROM member " &
                 " WHERE user_bu = '20' " &
                 " AND user_jungji >= '" & Format(DateT, "yyyyMMdd") & "' "
        Dim DT As DataTable = My_SELECT(myCon, SqlStr, WSREC.DBDir)

        If DT.Rows.Count = 0 Then
            DT = Nothing
            Exit Sub
        End If

        For Each DTR As DataRow In DT.Rows
            ' Builds the "name (id)" text that the staff save and delete buttons take apart again.
            Cmb.Items.Add(Trim(DTR("user_name")) & " (" & Trim(DTR("user_id")) & ")")
        Next

        DT = Nothing
    End Sub


#End Region

#Region "SpreadEvent"
    ''' <summary>
    ''' Reads the record from the Tag of column 0 of the active row. An empty grid or a Tag holding
    ''' something else gives an empty record, so the double-click handlers then fill the inputs with
    ''' blanks.
    ''' </summary>
    Private Function GetLabbaseRecord(ByVal Sv As SheetView, ByVal Row As Integer, ByVal Col As Integer) As LabbaseRecord
        With Sv
            If .RowCount = 0 Then
                Return Nothing
            ElseIf TypeOf .Cells(.ActiveRowIndex, 0).Tag Is LabbaseRecord Then
                Return CType(.Cells(.ActiveRowIndex, 0).Tag, LabbaseRecord)
            Else
                Return Nothing
            End If
        End With
    End Function

    Private Sub sprM_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprM.CellDoubleClick
        Dim Sv As SheetView = sprM.Sheets(0)
        Dim LbR As LabbaseRecord = GetLabbaseRecord(sprM.Sheets(0), Sv.ActiveRowIndex, 0)

        txtCodeM.Text = LbR.Code
        txtMyungM.Text = LbR.Myung

        Sv = Nothing
    End Sub

    Private Sub sprN_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprN.CellDoubleClick
        Dim Sv As SheetView = sprN.Sheets(0)
        Dim LbR As LabbaseRecord = GetLabbaseRecord(sprN.Sheets(0), Sv.ActiveRowIndex, 0)

        txtCodeN.Text = LbR.Code
        txtMyungN.Text = LbR.Myung

        Sv = Nothing
    End Sub

    Private Sub sprO_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprO.CellDoubleClick
        Dim Sv As SheetView = sprO.Sheets(0)
        Dim LbR As LabbaseRecord = GetLabbaseRecord(sprO.Sheets(0), Sv.ActiveRowIndex, 0)

        ' Rebuilds the combo text in the "name (id)" form so a later save or delete can take the
        ' code back out of it.
        cmbUserO.Text = LbR.Myung & " (" & LbR.Code & ")"
        lblColorO.BackColor = ColorFromArgb_Str(LbR.Etc1)
        ' Setting SelectedValue to the stored center code selects the matching center name in the
        ' bound combo.
        cmbCenterNameO.SelectedValue = LbR.Etc2

        Sv = Nothing
    End Sub

    Private Sub SprP_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles SprP.CellDoubleClick
        Dim Sv As SheetView = SprP.Sheets(0)
        Dim LbR As LabbaseRecord = GetLabbaseRecord(SprP.Sheets(0), Sv.ActiveRowIndex, 0)

        txtCodeP.Text = LbR.Code
        txtMyungP.Text = LbR.Myung

        ' Only loads the picker when the stored text such as "01:30" reads as a time, so a blank
        ' or odd lb_etc1 leaves the picker unchanged.
        If IsDate(LbR.Etc1) Then
            dtiHm.Value = LbR.Etc1
        End If

        Sv = Nothing
    End Sub

#End Region

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' One handler serves all three code boxes.
    ''' </summary>
    Private Sub txtCodeM_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodeM.KeyDown, txtCodeN.KeyDown, txtCodeP.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Enter moves focus to the next control as Tab would.
            SendKeys.Send("{tab}")
        End If

    End Sub
End Class
